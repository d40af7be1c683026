<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateScreen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdateScreen))
        Me.BTN_Cancel = New System.Windows.Forms.Button()
        Me.GB_Log = New System.Windows.Forms.GroupBox()
        Me.TB_Log = New System.Windows.Forms.TextBox()
        Me.PB_UpdateProgress = New System.Windows.Forms.ProgressBar()
        Me.TT_ProgressScreen = New System.Windows.Forms.ToolTip(Me.components)
        Me.BTN_Ok = New System.Windows.Forms.Button()
        Me.CB_ProfileSelect = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GBOX_Updater = New System.Windows.Forms.GroupBox()
        Me.LBL_Continue = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GB_Log.SuspendLayout()
        Me.GBOX_Updater.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_Cancel.Location = New System.Drawing.Point(318, 36)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.BTN_Cancel.TabIndex = 3
        Me.BTN_Cancel.Text = "Close"
        Me.TT_ProgressScreen.SetToolTip(Me.BTN_Cancel, "Close this window")
        Me.BTN_Cancel.UseVisualStyleBackColor = True
        '
        'GB_Log
        '
        Me.GB_Log.Controls.Add(Me.TB_Log)
        Me.GB_Log.Controls.Add(Me.PB_UpdateProgress)
        Me.GB_Log.Location = New System.Drawing.Point(12, 153)
        Me.GB_Log.Name = "GB_Log"
        Me.GB_Log.Size = New System.Drawing.Size(401, 254)
        Me.GB_Log.TabIndex = 0
        Me.GB_Log.TabStop = False
        Me.GB_Log.Text = "Progress"
        '
        'TB_Log
        '
        Me.TB_Log.BackColor = System.Drawing.SystemColors.Window
        Me.TB_Log.Location = New System.Drawing.Point(6, 19)
        Me.TB_Log.Multiline = True
        Me.TB_Log.Name = "TB_Log"
        Me.TB_Log.ReadOnly = True
        Me.TB_Log.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_Log.Size = New System.Drawing.Size(388, 216)
        Me.TB_Log.TabIndex = 0
        Me.TT_ProgressScreen.SetToolTip(Me.TB_Log, "Progress log")
        '
        'PB_UpdateProgress
        '
        Me.PB_UpdateProgress.Location = New System.Drawing.Point(371, 241)
        Me.PB_UpdateProgress.Name = "PB_UpdateProgress"
        Me.PB_UpdateProgress.Size = New System.Drawing.Size(30, 23)
        Me.PB_UpdateProgress.TabIndex = 0
        Me.TT_ProgressScreen.SetToolTip(Me.PB_UpdateProgress, "Progressbar")
        Me.PB_UpdateProgress.Visible = False
        '
        'BTN_Ok
        '
        Me.BTN_Ok.Location = New System.Drawing.Point(237, 36)
        Me.BTN_Ok.Name = "BTN_Ok"
        Me.BTN_Ok.Size = New System.Drawing.Size(75, 23)
        Me.BTN_Ok.TabIndex = 2
        Me.BTN_Ok.Text = "Ok"
        Me.TT_ProgressScreen.SetToolTip(Me.BTN_Ok, "Start updating")
        Me.BTN_Ok.UseVisualStyleBackColor = True
        '
        'CB_ProfileSelect
        '
        Me.CB_ProfileSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_ProfileSelect.FormattingEnabled = True
        Me.CB_ProfileSelect.Location = New System.Drawing.Point(143, 20)
        Me.CB_ProfileSelect.Name = "CB_ProfileSelect"
        Me.CB_ProfileSelect.Size = New System.Drawing.Size(252, 21)
        Me.CB_ProfileSelect.TabIndex = 1
        Me.TT_ProgressScreen.SetToolTip(Me.CB_ProfileSelect, "Select the profile you want to write the settings to")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Update settings for profile:"
        Me.TT_ProgressScreen.SetToolTip(Me.Label1, "Non video options are written to a configuration file in the profile directory.")
        '
        'GBOX_Updater
        '
        Me.GBOX_Updater.Controls.Add(Me.BTN_Ok)
        Me.GBOX_Updater.Controls.Add(Me.BTN_Cancel)
        Me.GBOX_Updater.Controls.Add(Me.LBL_Continue)
        Me.GBOX_Updater.Location = New System.Drawing.Point(12, 74)
        Me.GBOX_Updater.Name = "GBOX_Updater"
        Me.GBOX_Updater.Size = New System.Drawing.Size(401, 73)
        Me.GBOX_Updater.TabIndex = 2
        Me.GBOX_Updater.TabStop = False
        Me.GBOX_Updater.Text = "Confirmation"
        '
        'LBL_Continue
        '
        Me.LBL_Continue.AutoSize = True
        Me.LBL_Continue.Location = New System.Drawing.Point(7, 20)
        Me.LBL_Continue.Name = "LBL_Continue"
        Me.LBL_Continue.Size = New System.Drawing.Size(157, 13)
        Me.LBL_Continue.TabIndex = 0
        Me.LBL_Continue.Text = "Updating XX Games. Continue?"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CB_ProfileSelect)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(401, 56)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Profile"
        '
        'UpdateScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 419)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GBOX_Updater)
        Me.Controls.Add(Me.GB_Log)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpdateScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Update Games"
        Me.GB_Log.ResumeLayout(False)
        Me.GB_Log.PerformLayout()
        Me.GBOX_Updater.ResumeLayout(False)
        Me.GBOX_Updater.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BTN_Cancel As System.Windows.Forms.Button
    Friend WithEvents GB_Log As System.Windows.Forms.GroupBox
    Friend WithEvents TB_Log As System.Windows.Forms.TextBox
    Friend WithEvents TT_ProgressScreen As System.Windows.Forms.ToolTip
    Friend WithEvents BTN_Ok As System.Windows.Forms.Button
    Friend WithEvents GBOX_Updater As System.Windows.Forms.GroupBox
    Friend WithEvents LBL_Continue As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CB_ProfileSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PB_UpdateProgress As System.Windows.Forms.ProgressBar
End Class
