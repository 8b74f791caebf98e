Option Explicit On

''' <summary>
''' The Pro splash screen is shown only when bProVersion is True.
''' </summary>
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

        ' With no main form, the message loop outlives the splash screen and runs until
        ' Application.Exit or ExitThread is called.
        System.Windows.Forms.Application.Run()
    End Sub
    ''' <summary>
    ''' Eleven digits: the year's last digit, then day, month, hour, minute and second, each
    ''' zero-padded to two. Year ending 4, day 7, month 3, 09:05:04 gives 40703090504.
    ''' </summary>
    Public Function CreateUniqueID() As String
        Dim sRet As String
        sRet = ""

        'year
        sRet = sRet & Microsoft.VisualBasic.Right(Year(Now), 1)

        'day
        If Len(Trim(Microsoft.VisualBasic.Day(Now))) = 1 Then
            sRet = sRet & "0" & Microsoft.VisualBasic.Day(Now)
        Else
            sRet = sRet & Microsoft.VisualBasic.Day(Now)
        End If

        'month
        If Len(Trim(Month(Now))) = 1 Then
            sRet = sRet & "0" & Month(Now)
        Else
            sRet = sRet & Month(Now)
        End If

        'hour
        If Len(Trim(Hour(Now))) = 1 Then
            sRet = sRet & "0" & Hour(Now)
        Else
            sRet = sRet & Hour(Now)
        End If

        'minute
        If Len(Trim(Minute(Now))) = 1 Then
            sRet = sRet & "0" & Minute(Now)
        Else
            sRet = sRet & Minute(Now)
        End If

        'second
        If Len(Trim(Second(Now))) = 1 Then
            sRet = sRet & "0" & Second(Now)
        Else
            sRet = sRet & Second(Now)
        End If

        Return sRet

    End Function

End Module
