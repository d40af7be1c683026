Imports System.IO
Imports Xunit

Public Class PresetTests
    ''' <summary>
    ''' Reads presets.xml in the working directory (the App folder that Steam sets) as "Name
    ''' ModelDetail", in file order.
    ''' </summary>
    Private Shared Function Stored() As String()
        Return XDocument.Load("presets.xml").Root.Elements("preset").Select(Function(p) p.Element("Name").Value & " " & p.Element("ModelDetail").Value).ToArray()
    End Function

    <Fact>
    Public Sub PresetsAreSavedOverwrittenChosenDeletedAndReset()
        Using steam As New Steam()
            Dim form = steam.Main()
            Dim listed = Function() form.CB_SavePreset.Items.Cast(Of Object).Select(Function(p) p.ToString()).ToArray()
            form.CB_SavePreset.Text = "Low"
            form.CB_Model.SelectedIndex = 0
            form.BTN_SavePreset.PerformClick()
            form.CB_SavePreset.Text = "High"
            form.CB_Model.SelectedIndex = 2
            form.BTN_SavePreset.PerformClick()
            Assert.Equal({"Low 0", "High 2"}, Stored())
            ' The file keeps save order, while the combo is expected to list the names
            ' alphabetically here.
            Assert.Equal({"High", "Low"}, listed())

            form.CB_SavePreset.Text = "Low"
            form.CB_Model.SelectedIndex = 1
            ' Saving under an existing name overwrites that preset in place and keeps its position
            ' in the file.
            form.BTN_SavePreset.PerformClick()
            Assert.Equal({"Low 1", "High 2"}, Stored())

            form.CB_SavePreset.Text = ""
            ' An empty name is refused with a box, and the file stays as it was.
            Assert.Equal({"Error: Preset name can't be empty."}, Steam.Modal(AddressOf form.BTN_SavePreset.PerformClick))
            Assert.Equal({"Low 1", "High 2"}, Stored())

            ' Combo index 1 is Low, so choosing it loads ModelDetail 1. LastPreset stores the
            ' combo index, not the name.
            form.CB_SavePreset.SelectedIndex = 1
            Assert.Equal(1, form.CB_Model.SelectedIndex)
            Assert.Equal("1", Steam.Setting("LastPreset"))
            form.CB_SavePreset.SelectedIndex = 0
            Assert.Equal(2, form.CB_Model.SelectedIndex)
            Assert.Equal("0", Steam.Setting("LastPreset"))

            ' Deletes the selected High preset, and LastPreset falls back to -1.
            form.BTN_DeletePreset.PerformClick()
            Assert.Equal({"Low 1"}, Stored())
            Assert.Equal({"Low"}, listed())
            Assert.Equal("-1", Steam.Setting("LastPreset"))

            form.CB_SavePreset.Text = "Never saved"
            Assert.Equal({"Error: Can't delete unsaved preset."}, Steam.Modal(AddressOf form.BTN_DeletePreset.PerformClick))

            form.CB_Model.SelectedIndex = 0
            form.TSMI_NewPreset.PerformClick()
            ' New Preset clears the name and sets the model box to index 1, even though it was 0.
            Assert.Equal({"", "1"}, {form.CB_SavePreset.Text, CStr(form.CB_Model.SelectedIndex)})

            Dim document As XDocument = XDocument.Load("presets.xml")
            ' A preset with a non-numeric ModelDetail is appended by hand. The next save keeps it
            ' in the file, but it is not listed in the combo.
            document.Root.Add(<preset><Name>Old</Name><ModelDetail>x</ModelDetail></preset>)
            document.Save("presets.xml")
            form.CB_SavePreset.Text = "Mid"
            form.BTN_SavePreset.PerformClick()
            ' Mid is saved with model index 1, the value New Preset left.
            Assert.Equal({"Low 1", "Old x", "Mid 1"}, Stored())
            Assert.Equal({"Low", "Mid"}, listed())
        End Using
    End Sub
End Class
