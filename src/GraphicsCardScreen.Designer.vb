<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GraphicsCardScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GraphicsCardScreen))
        Me.GB_GraphicsCard = New System.Windows.Forms.GroupBox()
        Me.BTN_Cancel = New System.Windows.Forms.Button()
        Me.BTN_OK = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Games = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GB_GraphicsCard.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_GraphicsCard
        '
        Me.GB_GraphicsCard.Controls.Add(Me.BTN_Cancel)
        Me.GB_GraphicsCard.Controls.Add(Me.BTN_OK)
        Me.GB_GraphicsCard.Controls.Add(Me.Label2)
        Me.GB_GraphicsCard.Controls.Add(Me.CB_Games)
        Me.GB_GraphicsCard.Controls.Add(Me.Label1)
        Me.GB_GraphicsCard.Location = New System.Drawing.Point(12, 12)
        Me.GB_GraphicsCard.Name = "GB_GraphicsCard"
        Me.GB_GraphicsCard.Size = New System.Drawing.Size(410, 144)
        Me.GB_GraphicsCard.TabIndex = 0
        Me.GB_GraphicsCard.TabStop = False
        Me.GB_GraphicsCard.Text = "Multiple Graphics Cards found in Registry"
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_Cancel.Location = New System.Drawing.Point(330, 112)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.BTN_Cancel.TabIndex = 3
        Me.BTN_Cancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.BTN_Cancel, "Close this window")
        Me.BTN_Cancel.UseVisualStyleBackColor = True
        '
        'BTN_OK
        '
        Me.BTN_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BTN_OK.Location = New System.Drawing.Point(248, 112)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(75, 23)
        Me.BTN_OK.TabIndex = 2
        Me.BTN_OK.Text = "Ok"
        Me.ToolTip1.SetToolTip(Me.BTN_OK, "Use the game for my graphics card information")
        Me.BTN_OK.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Game:"
        Me.ToolTip1.SetToolTip(Me.Label2, "Select a game you played with on your current graphics card")
        '
        'CB_Games
        '
        Me.CB_Games.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Games.FormattingEnabled = True
        Me.CB_Games.Location = New System.Drawing.Point(51, 85)
        Me.CB_Games.Name = "CB_Games"
        Me.CB_Games.Size = New System.Drawing.Size(354, 21)
        Me.CB_Games.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.CB_Games, "Select a game you played with on your current graphics card")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(398, 52)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.ToolTip1.SetToolTip(Me.Label1, "In order to update game settings the graphics card information needs to be known." & _
                " Multiple graphics cards are found in your registry." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select a game that was used" & _
                " on your current graphics card. ")
        '
        'GraphicsCardScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 164)
        Me.Controls.Add(Me.GB_GraphicsCard)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GraphicsCardScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Graphics Card"
        Me.GB_GraphicsCard.ResumeLayout(False)
        Me.GB_GraphicsCard.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GB_GraphicsCard As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CB_Games As System.Windows.Forms.ComboBox
    Friend WithEvents BTN_Cancel As System.Windows.Forms.Button
    Friend WithEvents BTN_OK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
