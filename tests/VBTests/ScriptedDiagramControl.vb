''' <summary>
''' The stand-in for the diagram control, registered for the tests, whose file dialogs answer with
''' the file a test names (Cancel when none).
''' </summary>
Public Class ScriptedDiagramControl
    Inherits DiagramStub.DiagramControl

    Public Shared NextFile As String

    Protected Overrides Function ShowFileDialog(ByVal dialog As FileDialog) As DialogResult
        If NextFile Is Nothing Then Return DialogResult.Cancel
        dialog.FileName = NextFile
        NextFile = Nothing
        Return DialogResult.OK
    End Function
End Class
