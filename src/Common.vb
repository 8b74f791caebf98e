' Shared application state plus the startup routine and a timestamp-based ID generator. Main picks
' a splash form from bProVersion, then starts a message loop with no main form. CreateUniqueID
' builds a fixed-width string from the current time.
Option Explicit On

Module Common
    Public bProVersion As Boolean = True
    Public bNewFile As Boolean = True
    Public tSchemaType As Integer               ' Determines the type of schema (none, inline, xsd) used by an xml document
    Public oXMLDB As New xmlFile

    Public Enum XMLSchemaType
        None = 0
        Inline = 1
        XSD = 2
    End Enum
    <STAThread()> _
    Public Sub Main()
        If (bProVersion = True) Then
            Call SplashScreenPro.Show()
        Else
            Call SplashScreen.Show()
        End If

        ' With no form passed, this loop keeps running after the splash closes until
        ' Application.Exit or ExitThread is called.
        System.Windows.Forms.Application.Run()
    End Sub
    ''' <summary>
    ''' Fields run year's last digit, day, month, hour, minute, second; for example 2024-03-05
    ''' 09:07:04 gives "40503090704". The value changes only once per second.
    ''' </summary>
    Public Function CreateUniqueID() As String
        Dim sRet As String
        sRet = ""
        ' The clock is read once, so every part comes from the same moment.
        Dim dNow As Date = Now

        'year
        sRet = sRet & Microsoft.VisualBasic.Right(Year(dNow), 1)

        'day
        If Len(Trim(Microsoft.VisualBasic.Day(dNow))) = 1 Then
            ' A single-digit value gets a leading zero, so every field is two characters and the
            ' ID stays eleven long.
            sRet = sRet & "0" & Microsoft.VisualBasic.Day(dNow)
        Else
            sRet = sRet & Microsoft.VisualBasic.Day(dNow)
        End If

        'month
        If Len(Trim(Month(dNow))) = 1 Then
            sRet = sRet & "0" & Month(dNow)
        Else
            sRet = sRet & Month(dNow)
        End If

        'hour
        If Len(Trim(Hour(dNow))) = 1 Then
            sRet = sRet & "0" & Hour(dNow)
        Else
            sRet = sRet & Hour(dNow)
        End If

        'minute
        If Len(Trim(Minute(dNow))) = 1 Then
            sRet = sRet & "0" & Minute(dNow)
        Else
            sRet = sRet & Minute(dNow)
        End If

        'second
        If Len(Trim(Second(dNow))) = 1 Then
            sRet = sRet & "0" & Second(dNow)
        Else
            sRet = sRet & Second(dNow)
        End If

        Return sRet

    End Function

End Module
