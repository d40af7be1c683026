''' <summary>
''' Shows an about dialog that displays the application and game database version numbers passed to
''' its constructor. The constructor also keeps the website string, which two of the link handlers
''' later hand to Process.Start. The OK button closes the dialog through DialogResult. A hidden text
''' box shows a message box once its text matches a fixed word.
''' </summary>
Public Class AboutScreen

    Private website As String

    Public Sub New(ByVal appVersion As Integer, ByVal gamesDBVersion As Integer, ByVal website As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LBL_Version.Text = appVersion
        LBL_GameDBVersion.Text = gamesDBVersion

        Me.website = website

    End Sub

    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        'close it
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub LLBL_Website_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLBL_Website.LinkClicked
        ' Process.Start opens the stored string with the shell's default handler, such as the
        ' browser for a web address.
        Process.Start(website)
    End Sub

    Private Sub LLBL_Email_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLBL_Email.LinkClicked
        ' Builds the contact address by appending "/contact" directly to the stored website
        ' string.
        Process.Start(website & "/contact")
    End Sub

    Private Sub LLBL_SteamID_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLBL_SteamID.LinkClicked
        Process.Start("steam://url/SteamIDPage/00000000000000000")
    End Sub

    Private Sub Egg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Egg.TextChanged
        ' The message appears only on the keystroke that makes the text exactly "willow", because
        ' String.Equals is case-sensitive.
        If Egg.Text.Equals("willow") Then
            MessageBox.Show( _
        "There's a huge gap to fill," & ControlChars.NewLine & _
        "That no one ever will," & ControlChars.NewLine & _
        ControlChars.NewLine & _
        "I love you still." & ControlChars.NewLine & _
        ControlChars.NewLine + _
        "- X", "Willow,", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
End Class
