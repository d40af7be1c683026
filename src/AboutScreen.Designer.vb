<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutScreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutScreen))
        Me.BTN_OK = New System.Windows.Forms.Button
        Me.LBL_CreatedBy = New System.Windows.Forms.Label
        Me.PB_Smalllogo = New System.Windows.Forms.PictureBox
        Me.LBL_Credits1 = New System.Windows.Forms.Label
        Me.TT_AboutScreen = New System.Windows.Forms.ToolTip(Me.components)
        Me.PB_Avatar = New System.Windows.Forms.PictureBox
        Me.LLBL_SteamID = New System.Windows.Forms.LinkLabel
        Me.LLBL_Email = New System.Windows.Forms.LinkLabel
        Me.LLBL_Website = New System.Windows.Forms.LinkLabel
        Me.GBOX_Credits = New System.Windows.Forms.GroupBox
        Me.GBOX_Friends = New System.Windows.Forms.GroupBox
        Me.LBL_Credits2 = New System.Windows.Forms.Label
        Me.GBX_Disclaimer = New System.Windows.Forms.GroupBox
        Me.Egg = New System.Windows.Forms.TextBox
        Me.LBL_Disclaimer = New System.Windows.Forms.Label
        Me.LBL_VersionText = New System.Windows.Forms.Label
        Me.GBOX_About = New System.Windows.Forms.GroupBox
        Me.LBL_Copyright = New System.Windows.Forms.Label
        Me.LBL_GameDBVersion = New System.Windows.Forms.Label
        Me.LBL_Version = New System.Windows.Forms.Label
        Me.LBL_Website = New System.Windows.Forms.Label
        Me.LBL_CopyrightText = New System.Windows.Forms.Label
        Me.LBL_GameDBVersionText = New System.Windows.Forms.Label
        CType(Me.PB_Smalllogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Avatar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBOX_Credits.SuspendLayout()
        Me.GBOX_Friends.SuspendLayout()
        Me.GBX_Disclaimer.SuspendLayout()
        Me.GBOX_About.SuspendLayout()
        Me.SuspendLayout()
        '
        'BTN_OK
        '
        Me.BTN_OK.Location = New System.Drawing.Point(162, 57)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(75, 23)
        Me.BTN_OK.TabIndex = 1
        Me.BTN_OK.Text = "Close"
        Me.TT_AboutScreen.SetToolTip(Me.BTN_OK, "Close this window")
        Me.BTN_OK.UseVisualStyleBackColor = True
        '
        'LBL_CreatedBy
        '
        Me.LBL_CreatedBy.AutoSize = True
        Me.LBL_CreatedBy.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBL_CreatedBy.Location = New System.Drawing.Point(5, 107)
        Me.LBL_CreatedBy.Name = "LBL_CreatedBy"
        Me.LBL_CreatedBy.Size = New System.Drawing.Size(140, 13)
        Me.LBL_CreatedBy.TabIndex = 0
        Me.LBL_CreatedBy.Text = "Skipper ""Jordan"" Harbor (SJH)"
        '
        'PB_Smalllogo
        '
        Me.PB_Smalllogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_Smalllogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.PB_Smalllogo.Image = CType(resources.GetObject("PB_Smalllogo.Image"), System.Drawing.Image)
        Me.PB_Smalllogo.Location = New System.Drawing.Point(12, 12)
        Me.PB_Smalllogo.Name = "PB_Smalllogo"
        Me.PB_Smalllogo.Size = New System.Drawing.Size(400, 80)
        Me.PB_Smalllogo.TabIndex = 4
        Me.PB_Smalllogo.TabStop = False
        Me.TT_AboutScreen.SetToolTip(Me.PB_Smalllogo, "ASHPD Can't touch this")
        '
        'LBL_Credits1
        '
        Me.LBL_Credits1.AutoSize = True
        Me.LBL_Credits1.Location = New System.Drawing.Point(9, 16)
        Me.LBL_Credits1.Name = "LBL_Credits1"
        Me.LBL_Credits1.Size = New System.Drawing.Size(95, 130)
        Me.LBL_Credits1.TabIndex = 0
        Me.LBL_Credits1.Text = "Ashwood" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Birch-Runner" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cobalt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dune Walker" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ember" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Flint" & _
            "StoneX" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Granite Gray" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hazelnut" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ivory" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Juniper and Kestrel"
        '
        'PB_Avatar
        '
        Me.PB_Avatar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB_Avatar.Cursor = System.Windows.Forms.Cursors.Default
        Me.PB_Avatar.Image = CType(resources.GetObject("PB_Avatar.Image"), System.Drawing.Image)
        Me.PB_Avatar.Location = New System.Drawing.Point(30, 16)
        Me.PB_Avatar.Name = "PB_Avatar"
        Me.PB_Avatar.Size = New System.Drawing.Size(90, 78)
        Me.PB_Avatar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Avatar.TabIndex = 6
        Me.PB_Avatar.TabStop = False
        Me.TT_AboutScreen.SetToolTip(Me.PB_Avatar, "Arr, Arr, fishsticks")
        '
        'LLBL_SteamID
        '
        Me.LLBL_SteamID.AutoSize = True
        Me.LLBL_SteamID.Location = New System.Drawing.Point(26, 133)
        Me.LLBL_SteamID.Name = "LLBL_SteamID"
        Me.LLBL_SteamID.Size = New System.Drawing.Size(48, 13)
        Me.LLBL_SteamID.TabIndex = 1
        Me.LLBL_SteamID.TabStop = True
        Me.LLBL_SteamID.Text = "SteamID"
        Me.TT_AboutScreen.SetToolTip(Me.LLBL_SteamID, "View Skipper Harbor's SteamID (opens Steam)")
        '
        'LLBL_Email
        '
        Me.LLBL_Email.AutoSize = True
        Me.LLBL_Email.Location = New System.Drawing.Point(80, 133)
        Me.LLBL_Email.Name = "LLBL_Email"
        Me.LLBL_Email.Size = New System.Drawing.Size(44, 13)
        Me.LLBL_Email.TabIndex = 2
        Me.LLBL_Email.TabStop = True
        Me.LLBL_Email.Text = "Contact"
        Me.TT_AboutScreen.SetToolTip(Me.LLBL_Email, "View the contact page (opens browser)")
        '
        'LLBL_Website
        '
        Me.LLBL_Website.AutoSize = True
        Me.LLBL_Website.Location = New System.Drawing.Point(235, 38)
        Me.LLBL_Website.Name = "LLBL_Website"
        Me.LLBL_Website.Size = New System.Drawing.Size(93, 13)
        Me.LLBL_Website.TabIndex = 1
        Me.LLBL_Website.TabStop = True
        Me.LLBL_Website.Text = "Sauce Homepage"
        Me.TT_AboutScreen.SetToolTip(Me.LLBL_Website, "View the website (opens browser)")
        '
        'GBOX_Credits
        '
        Me.GBOX_Credits.Controls.Add(Me.LLBL_Email)
        Me.GBOX_Credits.Controls.Add(Me.LLBL_SteamID)
        Me.GBOX_Credits.Controls.Add(Me.PB_Avatar)
        Me.GBOX_Credits.Controls.Add(Me.LBL_CreatedBy)
        Me.GBOX_Credits.Location = New System.Drawing.Point(12, 164)
        Me.GBOX_Credits.Name = "GBOX_Credits"
        Me.GBOX_Credits.Size = New System.Drawing.Size(150, 160)
        Me.GBOX_Credits.TabIndex = 2
        Me.GBOX_Credits.TabStop = False
        Me.GBOX_Credits.Text = "Credits"
        '
        'GBOX_Friends
        '
        Me.GBOX_Friends.Controls.Add(Me.LBL_Credits2)
        Me.GBOX_Friends.Controls.Add(Me.LBL_Credits1)
        Me.GBOX_Friends.Location = New System.Drawing.Point(168, 164)
        Me.GBOX_Friends.Name = "GBOX_Friends"
        Me.GBOX_Friends.Size = New System.Drawing.Size(244, 160)
        Me.GBOX_Friends.TabIndex = 0
        Me.GBOX_Friends.TabStop = False
        Me.GBOX_Friends.Text = "Thanks and Shouts"
        '
        'LBL_Credits2
        '
        Me.LBL_Credits2.AutoSize = True
        Me.LBL_Credits2.Location = New System.Drawing.Point(140, 16)
        Me.LBL_Credits2.Name = "LBL_Credits2"
        Me.LBL_Credits2.Size = New System.Drawing.Size(88, 130)
        Me.LBL_Credits2.TabIndex = 0
        Me.LBL_Credits2.Text = "Larkspur" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mossback" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(V1) Nettle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Oakleafwalker" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pebble" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "QuartzHopper" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "R1v3r" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "S" & _
            "agebrush" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Thistle_Top" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Umber"
        '
        'GBX_Disclaimer
        '
        Me.GBX_Disclaimer.Controls.Add(Me.Egg)
        Me.GBX_Disclaimer.Controls.Add(Me.BTN_OK)
        Me.GBX_Disclaimer.Controls.Add(Me.LBL_Disclaimer)
        Me.GBX_Disclaimer.Location = New System.Drawing.Point(13, 330)
        Me.GBX_Disclaimer.Name = "GBX_Disclaimer"
        Me.GBX_Disclaimer.Size = New System.Drawing.Size(399, 86)
        Me.GBX_Disclaimer.TabIndex = 3
        Me.GBX_Disclaimer.TabStop = False
        '
        'Egg
        '
        Me.Egg.BackColor = System.Drawing.SystemColors.Control
        Me.Egg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Egg.Cursor = System.Windows.Forms.Cursors.Default
        Me.Egg.ForeColor = System.Drawing.SystemColors.Control
        Me.Egg.Location = New System.Drawing.Point(383, 67)
        Me.Egg.Name = "Egg"
        Me.Egg.Size = New System.Drawing.Size(10, 13)
        Me.Egg.TabIndex = 0
        Me.Egg.TabStop = False
        '
        'LBL_Disclaimer
        '
        Me.LBL_Disclaimer.AutoSize = True
        Me.LBL_Disclaimer.Location = New System.Drawing.Point(15, 16)
        Me.LBL_Disclaimer.Name = "LBL_Disclaimer"
        Me.LBL_Disclaimer.Size = New System.Drawing.Size(368, 26)
        Me.LBL_Disclaimer.TabIndex = 0
        Me.LBL_Disclaimer.Text = "This program is in no way associated with or endorsed by Valve Corporation. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use at own risk!"
        Me.LBL_Disclaimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBL_VersionText
        '
        Me.LBL_VersionText.AutoSize = True
        Me.LBL_VersionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_VersionText.Location = New System.Drawing.Point(18, 16)
        Me.LBL_VersionText.Name = "LBL_VersionText"
        Me.LBL_VersionText.Size = New System.Drawing.Size(93, 13)
        Me.LBL_VersionText.TabIndex = 0
        Me.LBL_VersionText.Text = "Sauce Version:"
        '
        'GBOX_About
        '
        Me.GBOX_About.Controls.Add(Me.LBL_Copyright)
        Me.GBOX_About.Controls.Add(Me.LBL_GameDBVersion)
        Me.GBOX_About.Controls.Add(Me.LBL_Version)
        Me.GBOX_About.Controls.Add(Me.LBL_Website)
        Me.GBOX_About.Controls.Add(Me.LBL_CopyrightText)
        Me.GBOX_About.Controls.Add(Me.LBL_GameDBVersionText)
        Me.GBOX_About.Controls.Add(Me.LBL_VersionText)
        Me.GBOX_About.Controls.Add(Me.LLBL_Website)
        Me.GBOX_About.Location = New System.Drawing.Point(12, 98)
        Me.GBOX_About.Name = "GBOX_About"
        Me.GBOX_About.Size = New System.Drawing.Size(400, 60)
        Me.GBOX_About.TabIndex = 1
        Me.GBOX_About.TabStop = False
        '
        'LBL_Copyright
        '
        Me.LBL_Copyright.AutoSize = True
        Me.LBL_Copyright.Location = New System.Drawing.Point(235, 16)
        Me.LBL_Copyright.Name = "LBL_Copyright"
        Me.LBL_Copyright.Size = New System.Drawing.Size(104, 13)
        Me.LBL_Copyright.TabIndex = 0
        Me.LBL_Copyright.Text = "2008 © Skipper Harbor"
        '
        'LBL_GameDBVersion
        '
        Me.LBL_GameDBVersion.AutoSize = True
        Me.LBL_GameDBVersion.Location = New System.Drawing.Point(117, 38)
        Me.LBL_GameDBVersion.Name = "LBL_GameDBVersion"
        Me.LBL_GameDBVersion.Size = New System.Drawing.Size(13, 13)
        Me.LBL_GameDBVersion.TabIndex = 0
        Me.LBL_GameDBVersion.Text = "1"
        '
        'LBL_Version
        '
        Me.LBL_Version.AutoSize = True
        Me.LBL_Version.Location = New System.Drawing.Point(117, 16)
        Me.LBL_Version.Name = "LBL_Version"
        Me.LBL_Version.Size = New System.Drawing.Size(13, 13)
        Me.LBL_Version.TabIndex = 0
        Me.LBL_Version.Text = "1"
        '
        'LBL_Website
        '
        Me.LBL_Website.AutoSize = True
        Me.LBL_Website.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Website.Location = New System.Drawing.Point(172, 38)
        Me.LBL_Website.Name = "LBL_Website"
        Me.LBL_Website.Size = New System.Drawing.Size(57, 13)
        Me.LBL_Website.TabIndex = 0
        Me.LBL_Website.Text = "Website:"
        '
        'LBL_CopyrightText
        '
        Me.LBL_CopyrightText.AutoSize = True
        Me.LBL_CopyrightText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_CopyrightText.Location = New System.Drawing.Point(165, 16)
        Me.LBL_CopyrightText.Name = "LBL_CopyrightText"
        Me.LBL_CopyrightText.Size = New System.Drawing.Size(64, 13)
        Me.LBL_CopyrightText.TabIndex = 0
        Me.LBL_CopyrightText.Text = "Copyright:"
        '
        'LBL_GameDBVersionText
        '
        Me.LBL_GameDBVersionText.AutoSize = True
        Me.LBL_GameDBVersionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_GameDBVersionText.Location = New System.Drawing.Point(6, 38)
        Me.LBL_GameDBVersionText.Name = "LBL_GameDBVersionText"
        Me.LBL_GameDBVersionText.Size = New System.Drawing.Size(106, 13)
        Me.LBL_GameDBVersionText.TabIndex = 0
        Me.LBL_GameDBVersionText.Text = "GameDB Version:"
        '
        'AboutScreen
        '
        Me.AcceptButton = Me.BTN_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 428)
        Me.Controls.Add(Me.GBX_Disclaimer)
        Me.Controls.Add(Me.PB_Smalllogo)
        Me.Controls.Add(Me.GBOX_Friends)
        Me.Controls.Add(Me.GBOX_Credits)
        Me.Controls.Add(Me.GBOX_About)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Source Sauce"
        CType(Me.PB_Smalllogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Avatar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBOX_Credits.ResumeLayout(False)
        Me.GBOX_Credits.PerformLayout()
        Me.GBOX_Friends.ResumeLayout(False)
        Me.GBOX_Friends.PerformLayout()
        Me.GBX_Disclaimer.ResumeLayout(False)
        Me.GBX_Disclaimer.PerformLayout()
        Me.GBOX_About.ResumeLayout(False)
        Me.GBOX_About.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BTN_OK As System.Windows.Forms.Button
    Friend WithEvents LBL_CreatedBy As System.Windows.Forms.Label
    Friend WithEvents PB_Smalllogo As System.Windows.Forms.PictureBox
    Friend WithEvents LBL_Credits1 As System.Windows.Forms.Label
    Friend WithEvents TT_AboutScreen As System.Windows.Forms.ToolTip
    Friend WithEvents GBOX_Credits As System.Windows.Forms.GroupBox
    Friend WithEvents PB_Avatar As System.Windows.Forms.PictureBox
    Friend WithEvents GBOX_Friends As System.Windows.Forms.GroupBox
    Friend WithEvents LBL_Credits2 As System.Windows.Forms.Label
    Friend WithEvents LLBL_Email As System.Windows.Forms.LinkLabel
    Friend WithEvents LLBL_SteamID As System.Windows.Forms.LinkLabel
    Friend WithEvents GBX_Disclaimer As System.Windows.Forms.GroupBox
    Friend WithEvents LBL_Disclaimer As System.Windows.Forms.Label
    Friend WithEvents LLBL_Website As System.Windows.Forms.LinkLabel
    Friend WithEvents LBL_VersionText As System.Windows.Forms.Label
    Friend WithEvents GBOX_About As System.Windows.Forms.GroupBox
    Friend WithEvents LBL_GameDBVersionText As System.Windows.Forms.Label
    Friend WithEvents LBL_CopyrightText As System.Windows.Forms.Label
    Friend WithEvents LBL_Website As System.Windows.Forms.Label
    Friend WithEvents LBL_GameDBVersion As System.Windows.Forms.Label
    Friend WithEvents LBL_Version As System.Windows.Forms.Label
    Friend WithEvents LBL_Copyright As System.Windows.Forms.Label
    Friend WithEvents Egg As System.Windows.Forms.TextBox
End Class
