<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Frm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_Frm))
        Me.ListSong_Lsb = New System.Windows.Forms.ListBox()
        Me.Timo = New System.Windows.Forms.Timer(Me.components)
        Me.Play_Btn = New System.Windows.Forms.TextBox()
        Me.Stop_Btn = New System.Windows.Forms.TextBox()
        Me.Suivant_Btn = New System.Windows.Forms.TextBox()
        Me.Retour_Btn = New System.Windows.Forms.TextBox()
        Me.Pause_Btn = New System.Windows.Forms.TextBox()
        Me.VolumeP_Btn = New System.Windows.Forms.TextBox()
        Me.VolumeM_Btn = New System.Windows.Forms.TextBox()
        Me.RepSongSelect_Txt = New System.Windows.Forms.TextBox()
        Me.OpenRepSong_Btn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ConfigBind_Btn = New System.Windows.Forms.Button()
        Me.bindPlay_Btn = New System.Windows.Forms.TextBox()
        Me.bindStop_Btn = New System.Windows.Forms.TextBox()
        Me.bindRetour_Btn = New System.Windows.Forms.TextBox()
        Me.bindSuivant_Btn = New System.Windows.Forms.TextBox()
        Me.bindVolumeP_Btn = New System.Windows.Forms.TextBox()
        Me.bindVolumeM_Btn = New System.Windows.Forms.TextBox()
        Me.valVolum_Lbl = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.NbrSongCharger_Lbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ControlFormPanelAll = New System.Windows.Forms.Panel()
        Me.LangFR_Btn = New System.Windows.Forms.Button()
        Me.LangEN_Btn = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.ControlFormPanelAll.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListSong_Lsb
        '
        Me.ListSong_Lsb.BackColor = System.Drawing.Color.Black
        Me.ListSong_Lsb.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ListSong_Lsb.ForeColor = System.Drawing.Color.Gray
        Me.ListSong_Lsb.FormattingEnabled = True
        Me.ListSong_Lsb.Location = New System.Drawing.Point(215, 29)
        Me.ListSong_Lsb.Name = "ListSong_Lsb"
        Me.ListSong_Lsb.Size = New System.Drawing.Size(206, 186)
        Me.ListSong_Lsb.TabIndex = 2
        '
        'Play_Btn
        '
        Me.Play_Btn.Location = New System.Drawing.Point(12, 252)
        Me.Play_Btn.Name = "Play_Btn"
        Me.Play_Btn.Size = New System.Drawing.Size(30, 20)
        Me.Play_Btn.TabIndex = 3
        Me.Play_Btn.Text = "96"
        '
        'Stop_Btn
        '
        Me.Stop_Btn.Location = New System.Drawing.Point(48, 252)
        Me.Stop_Btn.Name = "Stop_Btn"
        Me.Stop_Btn.Size = New System.Drawing.Size(30, 20)
        Me.Stop_Btn.TabIndex = 4
        Me.Stop_Btn.Text = "110"
        '
        'Suivant_Btn
        '
        Me.Suivant_Btn.Location = New System.Drawing.Point(120, 252)
        Me.Suivant_Btn.Name = "Suivant_Btn"
        Me.Suivant_Btn.Size = New System.Drawing.Size(30, 20)
        Me.Suivant_Btn.TabIndex = 5
        Me.Suivant_Btn.Text = "98"
        '
        'Retour_Btn
        '
        Me.Retour_Btn.Location = New System.Drawing.Point(84, 252)
        Me.Retour_Btn.Name = "Retour_Btn"
        Me.Retour_Btn.Size = New System.Drawing.Size(30, 20)
        Me.Retour_Btn.TabIndex = 6
        Me.Retour_Btn.Text = "97"
        '
        'Pause_Btn
        '
        Me.Pause_Btn.Location = New System.Drawing.Point(84, 278)
        Me.Pause_Btn.Name = "Pause_Btn"
        Me.Pause_Btn.Size = New System.Drawing.Size(30, 20)
        Me.Pause_Btn.TabIndex = 7
        Me.Pause_Btn.Text = "99"
        '
        'VolumeP_Btn
        '
        Me.VolumeP_Btn.Location = New System.Drawing.Point(48, 278)
        Me.VolumeP_Btn.Name = "VolumeP_Btn"
        Me.VolumeP_Btn.Size = New System.Drawing.Size(30, 20)
        Me.VolumeP_Btn.TabIndex = 8
        Me.VolumeP_Btn.Text = "101"
        '
        'VolumeM_Btn
        '
        Me.VolumeM_Btn.Location = New System.Drawing.Point(12, 278)
        Me.VolumeM_Btn.Name = "VolumeM_Btn"
        Me.VolumeM_Btn.Size = New System.Drawing.Size(30, 20)
        Me.VolumeM_Btn.TabIndex = 9
        Me.VolumeM_Btn.Text = "100"
        '
        'RepSongSelect_Txt
        '
        Me.RepSongSelect_Txt.BackColor = System.Drawing.Color.Black
        Me.RepSongSelect_Txt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RepSongSelect_Txt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepSongSelect_Txt.ForeColor = System.Drawing.Color.Yellow
        Me.RepSongSelect_Txt.Location = New System.Drawing.Point(3, 4)
        Me.RepSongSelect_Txt.Name = "RepSongSelect_Txt"
        Me.RepSongSelect_Txt.Size = New System.Drawing.Size(206, 16)
        Me.RepSongSelect_Txt.TabIndex = 10
        Me.RepSongSelect_Txt.Text = "C:\Users\Joueur\Documents\TmForever"
        '
        'OpenRepSong_Btn
        '
        Me.OpenRepSong_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpenRepSong_Btn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.OpenRepSong_Btn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.OpenRepSong_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpenRepSong_Btn.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenRepSong_Btn.ForeColor = System.Drawing.Color.DodgerBlue
        Me.OpenRepSong_Btn.Location = New System.Drawing.Point(215, 1)
        Me.OpenRepSong_Btn.Name = "OpenRepSong_Btn"
        Me.OpenRepSong_Btn.Size = New System.Drawing.Size(206, 23)
        Me.OpenRepSong_Btn.TabIndex = 11
        Me.OpenRepSong_Btn.Text = "Répertoire de son"
        Me.OpenRepSong_Btn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Lime
        Me.Label1.Location = New System.Drawing.Point(3, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Lecture"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Lime
        Me.Label2.Location = New System.Drawing.Point(109, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Stop"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Lime
        Me.Label3.Location = New System.Drawing.Point(109, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Volume (+)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Lime
        Me.Label4.Location = New System.Drawing.Point(3, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Volume (-)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Lime
        Me.Label5.Location = New System.Drawing.Point(109, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Suivant"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Lime
        Me.Label6.Location = New System.Drawing.Point(3, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Précédent"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConfigBind_Btn
        '
        Me.ConfigBind_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ConfigBind_Btn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.ConfigBind_Btn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.ConfigBind_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ConfigBind_Btn.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfigBind_Btn.ForeColor = System.Drawing.Color.DodgerBlue
        Me.ConfigBind_Btn.Location = New System.Drawing.Point(3, 174)
        Me.ConfigBind_Btn.Name = "ConfigBind_Btn"
        Me.ConfigBind_Btn.Size = New System.Drawing.Size(206, 41)
        Me.ConfigBind_Btn.TabIndex = 19
        Me.ConfigBind_Btn.Text = "Binding clavier"
        Me.ConfigBind_Btn.UseVisualStyleBackColor = True
        '
        'bindPlay_Btn
        '
        Me.bindPlay_Btn.BackColor = System.Drawing.Color.Black
        Me.bindPlay_Btn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bindPlay_Btn.Enabled = False
        Me.bindPlay_Btn.ForeColor = System.Drawing.Color.DarkOrange
        Me.bindPlay_Btn.Location = New System.Drawing.Point(3, 48)
        Me.bindPlay_Btn.Name = "bindPlay_Btn"
        Me.bindPlay_Btn.Size = New System.Drawing.Size(100, 20)
        Me.bindPlay_Btn.TabIndex = 20
        Me.bindPlay_Btn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bindStop_Btn
        '
        Me.bindStop_Btn.BackColor = System.Drawing.Color.Black
        Me.bindStop_Btn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bindStop_Btn.Enabled = False
        Me.bindStop_Btn.ForeColor = System.Drawing.Color.DarkOrange
        Me.bindStop_Btn.Location = New System.Drawing.Point(109, 48)
        Me.bindStop_Btn.Name = "bindStop_Btn"
        Me.bindStop_Btn.Size = New System.Drawing.Size(100, 20)
        Me.bindStop_Btn.TabIndex = 21
        Me.bindStop_Btn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bindRetour_Btn
        '
        Me.bindRetour_Btn.BackColor = System.Drawing.Color.Black
        Me.bindRetour_Btn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bindRetour_Btn.Enabled = False
        Me.bindRetour_Btn.ForeColor = System.Drawing.Color.DarkOrange
        Me.bindRetour_Btn.Location = New System.Drawing.Point(3, 92)
        Me.bindRetour_Btn.Name = "bindRetour_Btn"
        Me.bindRetour_Btn.Size = New System.Drawing.Size(100, 20)
        Me.bindRetour_Btn.TabIndex = 22
        Me.bindRetour_Btn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bindSuivant_Btn
        '
        Me.bindSuivant_Btn.BackColor = System.Drawing.Color.Black
        Me.bindSuivant_Btn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bindSuivant_Btn.Enabled = False
        Me.bindSuivant_Btn.ForeColor = System.Drawing.Color.DarkOrange
        Me.bindSuivant_Btn.Location = New System.Drawing.Point(109, 92)
        Me.bindSuivant_Btn.Name = "bindSuivant_Btn"
        Me.bindSuivant_Btn.Size = New System.Drawing.Size(100, 20)
        Me.bindSuivant_Btn.TabIndex = 23
        Me.bindSuivant_Btn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bindVolumeP_Btn
        '
        Me.bindVolumeP_Btn.BackColor = System.Drawing.Color.Black
        Me.bindVolumeP_Btn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bindVolumeP_Btn.Enabled = False
        Me.bindVolumeP_Btn.ForeColor = System.Drawing.Color.DarkOrange
        Me.bindVolumeP_Btn.Location = New System.Drawing.Point(109, 139)
        Me.bindVolumeP_Btn.Name = "bindVolumeP_Btn"
        Me.bindVolumeP_Btn.Size = New System.Drawing.Size(100, 20)
        Me.bindVolumeP_Btn.TabIndex = 24
        Me.bindVolumeP_Btn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bindVolumeM_Btn
        '
        Me.bindVolumeM_Btn.BackColor = System.Drawing.Color.Black
        Me.bindVolumeM_Btn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bindVolumeM_Btn.Enabled = False
        Me.bindVolumeM_Btn.ForeColor = System.Drawing.Color.DarkOrange
        Me.bindVolumeM_Btn.Location = New System.Drawing.Point(3, 139)
        Me.bindVolumeM_Btn.Name = "bindVolumeM_Btn"
        Me.bindVolumeM_Btn.Size = New System.Drawing.Size(100, 20)
        Me.bindVolumeM_Btn.TabIndex = 25
        Me.bindVolumeM_Btn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valVolum_Lbl
        '
        Me.valVolum_Lbl.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valVolum_Lbl.ForeColor = System.Drawing.Color.Red
        Me.valVolum_Lbl.Location = New System.Drawing.Point(88, 121)
        Me.valVolum_Lbl.Name = "valVolum_Lbl"
        Me.valVolum_Lbl.Size = New System.Drawing.Size(35, 16)
        Me.valVolum_Lbl.TabIndex = 26
        Me.valVolum_Lbl.Text = "100"
        Me.valVolum_Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NbrSongCharger_Lbl})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 229)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(429, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 27
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'NbrSongCharger_Lbl
        '
        Me.NbrSongCharger_Lbl.ForeColor = System.Drawing.Color.Silver
        Me.NbrSongCharger_Lbl.Name = "NbrSongCharger_Lbl"
        Me.NbrSongCharger_Lbl.Size = New System.Drawing.Size(0, 17)
        '
        'ControlFormPanelAll
        '
        Me.ControlFormPanelAll.Controls.Add(Me.RepSongSelect_Txt)
        Me.ControlFormPanelAll.Controls.Add(Me.ListSong_Lsb)
        Me.ControlFormPanelAll.Controls.Add(Me.valVolum_Lbl)
        Me.ControlFormPanelAll.Controls.Add(Me.OpenRepSong_Btn)
        Me.ControlFormPanelAll.Controls.Add(Me.bindVolumeM_Btn)
        Me.ControlFormPanelAll.Controls.Add(Me.Label1)
        Me.ControlFormPanelAll.Controls.Add(Me.bindVolumeP_Btn)
        Me.ControlFormPanelAll.Controls.Add(Me.Label2)
        Me.ControlFormPanelAll.Controls.Add(Me.bindSuivant_Btn)
        Me.ControlFormPanelAll.Controls.Add(Me.Label3)
        Me.ControlFormPanelAll.Controls.Add(Me.bindRetour_Btn)
        Me.ControlFormPanelAll.Controls.Add(Me.Label4)
        Me.ControlFormPanelAll.Controls.Add(Me.bindStop_Btn)
        Me.ControlFormPanelAll.Controls.Add(Me.Label5)
        Me.ControlFormPanelAll.Controls.Add(Me.bindPlay_Btn)
        Me.ControlFormPanelAll.Controls.Add(Me.Label6)
        Me.ControlFormPanelAll.Controls.Add(Me.ConfigBind_Btn)
        Me.ControlFormPanelAll.Location = New System.Drawing.Point(3, 7)
        Me.ControlFormPanelAll.Name = "ControlFormPanelAll"
        Me.ControlFormPanelAll.Size = New System.Drawing.Size(425, 219)
        Me.ControlFormPanelAll.TabIndex = 28
        '
        'LangFR_Btn
        '
        Me.LangFR_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LangFR_Btn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.LangFR_Btn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.LangFR_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LangFR_Btn.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LangFR_Btn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LangFR_Btn.Location = New System.Drawing.Point(6, 42)
        Me.LangFR_Btn.Name = "LangFR_Btn"
        Me.LangFR_Btn.Size = New System.Drawing.Size(206, 79)
        Me.LangFR_Btn.TabIndex = 29
        Me.LangFR_Btn.Text = "Sélectionner la langue Française"
        Me.LangFR_Btn.UseVisualStyleBackColor = True
        Me.LangFR_Btn.Visible = False
        '
        'LangEN_Btn
        '
        Me.LangEN_Btn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LangEN_Btn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.LangEN_Btn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.LangEN_Btn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LangEN_Btn.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LangEN_Btn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LangEN_Btn.Location = New System.Drawing.Point(218, 42)
        Me.LangEN_Btn.Name = "LangEN_Btn"
        Me.LangEN_Btn.Size = New System.Drawing.Size(206, 79)
        Me.LangEN_Btn.TabIndex = 30
        Me.LangEN_Btn.Text = "Select Language English"
        Me.LangEN_Btn.UseVisualStyleBackColor = True
        Me.LangEN_Btn.Visible = False
        '
        'Main_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(429, 251)
        Me.Controls.Add(Me.LangEN_Btn)
        Me.Controls.Add(Me.ControlFormPanelAll)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.LangFR_Btn)
        Me.Controls.Add(Me.VolumeM_Btn)
        Me.Controls.Add(Me.VolumeP_Btn)
        Me.Controls.Add(Me.Pause_Btn)
        Me.Controls.Add(Me.Retour_Btn)
        Me.Controls.Add(Me.Suivant_Btn)
        Me.Controls.Add(Me.Stop_Btn)
        Me.Controls.Add(Me.Play_Btn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(445, 290)
        Me.MinimumSize = New System.Drawing.Size(445, 290)
        Me.Name = "Main_Frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SonGame"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ControlFormPanelAll.ResumeLayout(False)
        Me.ControlFormPanelAll.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListSong_Lsb As System.Windows.Forms.ListBox
    Friend WithEvents Play_Btn As System.Windows.Forms.TextBox
    Friend WithEvents Stop_Btn As System.Windows.Forms.TextBox
    Friend WithEvents Suivant_Btn As System.Windows.Forms.TextBox
    Friend WithEvents Retour_Btn As System.Windows.Forms.TextBox
    Friend WithEvents Pause_Btn As System.Windows.Forms.TextBox
    Friend WithEvents VolumeP_Btn As System.Windows.Forms.TextBox
    Friend WithEvents VolumeM_Btn As System.Windows.Forms.TextBox
    Friend WithEvents RepSongSelect_Txt As System.Windows.Forms.TextBox
    Friend WithEvents OpenRepSong_Btn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ConfigBind_Btn As System.Windows.Forms.Button
    Friend WithEvents bindPlay_Btn As System.Windows.Forms.TextBox
    Friend WithEvents bindStop_Btn As System.Windows.Forms.TextBox
    Friend WithEvents bindRetour_Btn As System.Windows.Forms.TextBox
    Friend WithEvents bindSuivant_Btn As System.Windows.Forms.TextBox
    Friend WithEvents bindVolumeP_Btn As System.Windows.Forms.TextBox
    Friend WithEvents bindVolumeM_Btn As System.Windows.Forms.TextBox
    Friend WithEvents valVolum_Lbl As System.Windows.Forms.Label
    Friend WithEvents Timo As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents NbrSongCharger_Lbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ControlFormPanelAll As System.Windows.Forms.Panel
    Friend WithEvents LangEN_Btn As System.Windows.Forms.Button
    Friend WithEvents LangFR_Btn As System.Windows.Forms.Button

End Class
