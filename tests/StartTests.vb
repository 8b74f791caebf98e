Imports EasyXMLEditorPro

''' <summary>
''' Runs the program's start-up and checks that its windows are built with their images.
''' </summary>
Public Class StartTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        StartAfresh()
    End Sub

    <Fact>
    Public Sub MainShowsTheSplashThenEditModeAndEndsWhenItCloses()
        Dim oSplash As Form = Nothing
        Dim sMessage As String = Nothing
        ' Main runs its own message loop and blocks, so a timer on the same thread watches the
        ' splash and closes the main window, which ends Main.
        Dim oWatch As New Timer With {.Interval = 50}
        AddHandler oWatch.Tick, Sub()
                                    ' The first tick captures the splash instance while it is
                                    ' still showing.
                                    If oSplash Is Nothing Then oSplash = Forms.SplashScreenPro
                                    ' The splash has handed on once it is gone and the main window shows.
                                    If oSplash.IsDisposed And Forms.frmEdit.Visible Then
                                        oWatch.Stop()
                                        sMessage = ControlText(Forms.frmEdit, "lblTables")
                                        Forms.frmEdit.Close()
                                    End If
                                End Sub
        oWatch.Start()

        Common.Main()

        Assert.IsType(Of SplashScreenPro)(oSplash)
        ' The start-up window offers only Open, unlike the message shown after Close.
        Assert.Equal("No XML Databases Found. Please OPEN an XML Database.", sMessage)
    End Sub

    <Fact>
    Public Sub TheWindowsAreMadeWithTheirMenuImagesAndIcons()
        ' Touching the default instances builds them, loading these images and icons.
        Assert.NotNull(Forms.frmEdit.CloseToolStripMenuItem.Image)
        Assert.NotNull(Forms.frmEdit.OpenToolStripMenuItem.Image)
        Assert.NotNull(Forms.frmEdit.Icon)
        Assert.NotNull(Forms.frmDesign.NewXMLFileToolStripMenuItem.Image)
        Assert.NotNull(Forms.frmDesign.ViewToolStripMenuItem.Image)
        Assert.NotNull(Forms.frmDesign.Icon)
    End Sub
End Class
