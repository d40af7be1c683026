''' <summary>
''' Has the same UpdateGame signature as the registry writer, but its empty Try body always returns
''' True.
''' </summary>
Public Class GameVideoFile

	Public Sub New()
	End Sub

	Public Function UpdateGame(ByVal Game As Game, ByVal Build As Build, _
		ByVal preset As Preset, ByVal deviceID As Integer, ByVal vendorID As Integer) _
		As Boolean
		Dim result As Boolean = True
		Try

		Catch ex As Exception
			result = False
		End Try
		Return result
	End Function

End Class
