<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen1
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
    Friend WithEvents SplashScreen As System.Windows.Forms.TableLayoutPanel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashScreen1))
        Me.SplashScreen = New System.Windows.Forms.TableLayoutPanel
        Me.SuspendLayout()
        '
        'SplashScreen
        '
        Me.SplashScreen.BackgroundImage = CType(resources.GetObject("SplashScreen.BackgroundImage"), System.Drawing.Image)
        Me.SplashScreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SplashScreen.ColumnCount = 1
        Me.SplashScreen.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.SplashScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplashScreen.Location = New System.Drawing.Point(0, 0)
        Me.SplashScreen.Name = "SplashScreen"
        Me.SplashScreen.RowCount = 1
        Me.SplashScreen.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.SplashScreen.Size = New System.Drawing.Size(398, 78)
        Me.SplashScreen.TabIndex = 0
        '
        'SplashScreen1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 78)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplashScreen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
