Imports System.IO
Imports EasyXMLEditorPro

''' <summary>
''' Drives the program's forms from the test's thread as a user would: answers the next modal
''' window the program opens, and copies the sample databases in Data/ to a folder of their own.
''' </summary>
Module UI
    Private oAnswered As New List(Of Form)

    Public Function Forms() As Global.EasyXMLEditorPro.My.MyProject.MyForms
        Return Global.EasyXMLEditorPro.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Disposes every window a test left and puts the program's shared state back as it starts,
    ''' so that each test begins where the program does.
    ''' </summary>
    Public Sub StartAfresh()
        ' The windows shown, and the program's own windows that My.Forms keeps, hidden or not.
        Dim oForms As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        For Each oField As Reflection.FieldInfo In Forms.GetType().GetFields()
            If TypeOf oField.GetValue(Forms) Is Form Then oForms.Add(CType(oField.GetValue(Forms), Form))
        Next
        ' Owned dialogs go first: finalized later, they would reach back into their disposed owner.
        For Each oForm As Form In oForms
            For Each oOwned As Form In oForm.OwnedForms
                oOwned.Dispose()
            Next
            oForm.Dispose()
        Next
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Common.oXMLDB = New xmlFile
        Common.bNewFile = True
        Common.tSchemaType = XMLSchemaType.None
    End Sub

    ''' <summary>
    ''' Runs oAnswer on the next modal window once it shows; the program's call that opened it
    ''' returns when oAnswer closes it. Disposing the timer returned withdraws the answer.
    ''' </summary>
    Public Function Answer(ByVal oAnswer As Action(Of Form)) As Timer
        ' A dialog the program shows again is the same form, hidden since it was last answered.
        oAnswered.RemoveAll(Function(f) Not f.Visible)
        Dim oTimer As New Timer With {.Interval = 50}
        AddHandler oTimer.Tick, Sub()
                                    Dim oDialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not oAnswered.Contains(f))
                                    If oDialog Is Nothing Then Exit Sub
                                    oTimer.Stop()
                                    oAnswered.Add(oDialog)
                                    oAnswer(oDialog)
                                End Sub
        oTimer.Start()
        Return oTimer
    End Function

    ''' <summary>Answers a message box, adding its caption to oCaptions.</summary>
    Public Function Reply(ByVal eResult As DialogResult, Optional ByVal oCaptions As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(f)
                   If oCaptions IsNot Nothing Then oCaptions.Add(f.Text)
                   f.DialogResult = eResult
               End Sub
    End Function

    ''' <summary>Types a path into a file dialog and presses its Open or Save button.</summary>
    Public Function FilePath(ByVal sPath As String) As Action(Of Form)
        Return Sub(f)
                   f.ActiveControl.Text = sPath
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Public Function Grid(ByVal oForm As Form, ByVal sName As String) As DataGridView
        Return CType(oForm.Controls(sName), DataGridView)
    End Function

    Public Function ControlText(ByVal oForm As Form, ByVal sName As String) As String
        Return oForm.Controls(sName).Text
    End Function

    ''' <summary>Copies the sample files to a new folder and returns the path of sFile there.</summary>
    Public Function Sample(ByVal sFile As String) As String
        Dim sDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(sDir)
        For Each sData As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data"))
            File.Copy(sData, Path.Combine(sDir, Path.GetFileName(sData)))
        Next
        Return Path.Combine(sDir, sFile)
    End Function

    ''' <summary>Reads a database back as the program does when it opens it.</summary>
    Public Function ReadBack(ByVal sPath As String) As DataSet
        Dim oFile As New xmlFile
        Assert.True(oFile.LoadXMLFile(sPath))
        Return oFile.dsXMLDatabase
    End Function
End Module
