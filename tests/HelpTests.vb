Imports System.IO
Imports EasyXMLEditorPro

''' <summary>
''' Opens the Help menu's windows from the main window and checks what they show and that OK closes
''' them.
''' </summary>
Public Class HelpTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        StartAfresh()
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblysNameVersionAndDescriptionAndOkClosesIt()
        Dim oForm As frmEdit = Forms.frmEdit
        If Not oForm.Visible Then oForm.ShowEditMode()

        ' About opens modeless, since PerformClick returns while the box is still visible.
        oForm.AboutToolStripMenuItem.PerformClick()
        Dim oAbout As AboutBox = Forms.AboutBox
        Assert.True(oAbout.Visible)
        ' These values come from the assembly attributes of the program under test.
        Assert.Equal("XML Database Editor", oAbout.lblTitle.Text)
        Assert.Equal("Version 1.0.0.0", oAbout.lblVersion.Text)
        Assert.Equal("Copyright © SampleSoft", oAbout.lblCopyright.Text)
        Assert.StartsWith("Edits XML files as small databases", oAbout.txtDescription.Text)

        oAbout.OKButton.PerformClick()
        Assert.False(oAbout.Visible)
    End Sub

    <Fact>
    Public Sub GettingStartedShowsNewSetupBesideTheExeAndOkClosesIt()
        Dim oForm As frmEdit = Forms.frmEdit
        If Not oForm.Visible Then oForm.ShowEditMode()
        Dim eResult As DialogResult

        ' Getting Started opens modal, so the answer presses Next and records the DialogResult
        ' that press sets.
        Answer(Sub(f)
                   Dim oSetup As dlbNewSetup = CType(f, dlbNewSetup)
                   oSetup.cmdNext.PerformClick()
                   eResult = oSetup.DialogResult
               End Sub)
        oForm.GettingStartedToolStripMenuItem.PerformClick()

        Assert.Equal(DialogResult.OK, eResult)
        ' After the dialog, NewSetup.htm must exist in the program's base directory.
        Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NewSetup.htm")))
    End Sub
End Class
