''' <summary>
''' Shows modal Windows Forms message boxes for errors and information, each with an OK button.
''' </summary>
Friend Module Utility
  Friend Sub ShowError(ByVal msg As String, ByVal ex As Exception)
    ' The caller's text goes only into the title; the body reads ex's Message and StackTrace, so a
    ' Nothing ex throws.
    MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Error : " & msg, MessageBoxButtons.OK, MessageBoxIcon.Error)
  End Sub
  Friend Sub ShowInfo(ByVal msg As String)
    MessageBox.Show(msg, "Informasi", MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

End Module
