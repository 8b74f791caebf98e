Imports EasyXMLEditorPro

''' <summary>
''' Runs the message loop of the test's thread until a condition holds, as the program's own
''' loop would between a user's steps.
''' </summary>
Module UI
    Public Function Forms() As Global.EasyXMLEditorPro.My.MyProject.MyForms
        Return Global.EasyXMLEditorPro.My.MyProject.Forms
    End Function

    Public Sub Pump(ByVal bDone As Func(Of Boolean), Optional ByVal iSeconds As Integer = 10)
        Dim dEnd As Date = Now.AddSeconds(iSeconds)
        Do Until bDone() OrElse Now > dEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Function ControlText(ByVal oForm As Form, ByVal sName As String) As String
        Return oForm.Controls(sName).Text
    End Function
End Module
