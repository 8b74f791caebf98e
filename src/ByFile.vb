' Thin component over System.IO that deletes one file and lists a directory's files.
Option Explicit On

Imports System.IO 'needed for file access

Public Class ByFile
    Inherits System.ComponentModel.Component

    Public Sub Save()


    End Sub

    Public Sub Delete(ByVal sFilePath As String)
        File.Delete(sFilePath)
    End Sub

    Public Function GetAllFiles(ByVal sDirectoryPath As String) As String()
        ' Returns full paths of files directly inside the folder, excluding subfolders.
        Return Directory.GetFiles(sDirectoryPath)
    End Function


End Class
