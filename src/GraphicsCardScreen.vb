Public Class GraphicsCardScreen
    Sub New(ByVal codelist As ArrayList)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim foldername, gamename As String
        Dim folderparts() As String
        For Each foldername In codelist
            folderparts = foldername.Split("\")
            ' Takes the segment before the last backslash, so "C:\games\portal\" gives "portal"; a
            ' path without backslashes throws.
            gamename = folderparts(folderparts.Length - 2)
            CB_Games.Items.Add(StrConv(gamename, VbStrConv.ProperCase))
        Next
        ' An empty codelist makes this throw.
        CB_Games.SelectedIndex = 0
    End Sub

    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
