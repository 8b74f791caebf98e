Imports System.IO
Imports EasyXMLEditorPro

''' <summary>
''' Drives the main window through its File menu, grids and buttons, checking what it shows and what
''' it writes back to copies of the sample files.
''' </summary>
Public Class EditModeTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        StartAfresh()
    End Sub

    ''' <summary>
    ''' File > Open XML File in the main window, answering its file dialog, then with oThen the
    ''' window that the load opens.
    ''' </summary>
    Private Function OpenInEditMode(ByVal sPath As String, Optional ByVal oThen As Action(Of Form) = Nothing) As frmEdit
        Dim oForm As frmEdit = Forms.frmEdit
        If Not oForm.Visible Then oForm.ShowEditMode()
        Answer(Sub(f)
                   ' Queued inside the file dialog's answer, after Answer has marked that dialog
                   ' as answered, so oThen skips it and takes the next modal window the load
                   ' opens.
                   If oThen IsNot Nothing Then Answer(oThen)
                   FilePath(sPath)(f)
               End Sub)
        oForm.OpenToolStripMenuItem.PerformClick()
        Return oForm
    End Function

    <Fact>
    Public Sub OpenListsTheTablesSortedAndShowsTheFirst()
        Dim sPath As String = Sample("shop.xml")
        Dim oForm As frmEdit = OpenInEditMode(sPath)

        Dim oTables As DataGridView = Grid(oForm, "dgTableList")
        ' Customers is listed before Products, so the table list is sorted, and the first table is
        ' shown at once.
        Assert.Equal("Customers", oTables.Rows(0).Cells(0).Value)
        Assert.Equal("Products", oTables.Rows(1).Cells(0).Value)
        Assert.Equal(2, Grid(oForm, "dgXMLData").Rows.Count)
        Assert.Equal("2 Tables Found", ControlText(oForm, "lblTables"))
        Assert.Equal(sPath, ControlText(oForm, "lblFileName"))
        ' The title ends with the loaded database's name.
        Assert.EndsWith(":: Shop", oForm.Text)
    End Sub

    <Fact>
    Public Sub OpeningAFileThatIsNotXmlLeavesTheFormEmpty()
        Dim sPath As String = Path.ChangeExtension(Sample("plain.xml"), ".bad.xml")
        File.WriteAllText(sPath, "this is not xml")

        ' The failed load shows a message box, which Reply OK dismisses.
        Dim oForm As frmEdit = OpenInEditMode(sPath, Reply(DialogResult.OK))

        Assert.Equal(0, Grid(oForm, "dgTableList").Rows.Count)
        Assert.Equal("No XML Databases Found. Please OPEN or create a NEW XML Database.", ControlText(oForm, "lblTables"))
    End Sub

    <Fact>
    Public Sub RowsAddedChangedAndRemovedAreSavedWithTheInlineSchema()
        Dim sPath As String = Sample("library.xml")
        Dim oForm As frmEdit = OpenInEditMode(sPath)
        Dim oGrid As DataGridView = Grid(oForm, "dgXMLData")

        ' Add Row leaves the new row's cell in edit, so typing into the editor and calling EndEdit
        ' commits 12 as its first value.
        oForm.butAddRow.PerformClick()
        oGrid.EditingControl.Text = "12"
        oGrid.EndEdit()
        ' The new row is row 2. Removing row 1 leaves Anne and the new row, so the label reads Row
        ' 2 of 2.
        oGrid.Rows(2).Cells(1).Value = "Cy"
        oGrid.Rows(0).Cells(1).Value = "Anne"
        oGrid.CurrentCell = oGrid.Item(0, 1)
        oForm.butRemoveRow.PerformClick()
        Assert.Equal("Row 2 of 2", ControlText(oForm, "lblCount"))
        oForm.butSaveData.PerformClick()

        ' A file that was loaded with an inline schema is saved with it still inline.
        Assert.Contains("</xs:schema>", File.ReadAllText(sPath))
        Dim oAuthors As DataTable = ReadBack(sPath).Tables("Authors")
        Assert.Equal(2, oAuthors.Rows.Count)
        Assert.Equal("Anne", oAuthors.Rows(0)("Name"))
        Assert.Equal(12, oAuthors.Rows(1)("AuthorID"))
        Assert.Equal("Cy", oAuthors.Rows(1)("Name"))
    End Sub

    <Fact>
    Public Sub TextInATypedColumnIsRefusedWithItsType()
        Dim sPath As String = Sample("library.xml")
        Dim oForm As frmEdit = OpenInEditMode(sPath)
        Dim oGrid As DataGridView = Grid(oForm, "dgXMLData")
        Dim oCaptions As New List(Of String)

        ' Column 2 of the first row is Born, the typed column whose value the last assertion
        ' checks.
        oGrid.CurrentCell = oGrid.Item(2, 0)
        oGrid.BeginEdit(True)
        oGrid.EditingControl.Text = "abc"
        Answer(Reply(DialogResult.OK, oCaptions))
        oGrid.EndEdit()
        ' EndEdit raises the refusal; CancelEdit then drops the text, so the table keeps 1950.
        oGrid.CancelEdit()

        Assert.Equal({"Improper Data Type or Format"}, oCaptions)
        Assert.Equal(1950, Common.oXMLDB.dsXMLDatabase.Tables("Authors").Rows(0)("Born"))
    End Sub

    <Fact>
    Public Sub SaveAsWritesToTheNewPathWhichBecomesTheFilesPath()
        Dim sPath As String = Sample("plain.xml")
        Dim sNewPath As String = Path.Combine(Path.GetDirectoryName(sPath), "copy.xml")
        Dim oForm As frmEdit = OpenInEditMode(sPath)

        Answer(FilePath(sNewPath))
        oForm.SaveAsToolStripMenuItem.PerformClick()

        ' After Save As, the new path becomes the file's path, so later saves go there.
        Assert.Equal(sNewPath, Common.oXMLDB.sXMLFile)
        Assert.Equal(2, ReadBack(sNewPath).Tables("Note").Rows.Count)
    End Sub

    <Fact>
    Public Sub CloseEmptiesTheFormAndTheNextSaveAsksForAPath()
        Dim sPath As String = Sample("shop.xml")
        Dim oForm As frmEdit = OpenInEditMode(sPath)

        oForm.CloseToolStripMenuItem.PerformClick()
        ' Cancelling Open after Close shows that the empty state survives a dismissed dialog.
        Answer(Reply(DialogResult.Cancel))
        oForm.OpenToolStripMenuItem.PerformClick()

        Assert.Equal(0, Grid(oForm, "dgTableList").Rows.Count)
        Assert.Equal(0, Grid(oForm, "dgXMLData").Rows.Count)
        Assert.False(oForm.butAddRow.Enabled)
        Assert.Equal("No XML Databases Found. Please OPEN or create a NEW XML Database.", ControlText(oForm, "lblTables"))
        Assert.Equal("", Common.oXMLDB.sXMLFile)
        Assert.True(Common.bNewFile)

        ' Design mode's Close keeps the database in memory, and Edit mode then shows it with no path.
        oForm.DesignModeToolStripMenuItem.PerformClick()
        Forms.frmDesign.CloseToolStripMenuItem.PerformClick()
        Forms.frmDesign.EditModeToolStripMenuItem.PerformClick()
        Dim sNewPath As String = Path.Combine(Path.GetDirectoryName(sPath), "saved.xml")
        Dim oCaptions As New List(Of String)
        ' A second answer is queued once the file dialog is marked answered; the empty caption
        ' list shows that Save asked only once, and Dispose withdraws the unused answer.
        Dim oAskedAgain As Timer = Nothing
        Answer(Sub(f)
                   oAskedAgain = Answer(Reply(DialogResult.Cancel, oCaptions))
                   FilePath(sNewPath)(f)
               End Sub)
        ' The database has no path, so Save asks for one through the file dialog.
        Forms.frmEdit.SaveToolStripMenuItem.PerformClick()
        oAskedAgain.Dispose()

        Assert.Empty(oCaptions)
        Assert.Equal(2, ReadBack(sNewPath).Tables.Count)
    End Sub

    <Fact>
    Public Sub SwitchingTableWithChangesAsksAndYesSaves()
        Dim sPath As String = Sample("library.xml")
        Dim oForm As frmEdit = OpenInEditMode(sPath)
        Dim oTables As DataGridView = Grid(oForm, "dgTableList")
        Dim oCaptions As New List(Of String)

        Grid(oForm, "dgXMLData").Rows(0).Cells(1).Value = "Xena"
        ' Changing a cell and then choosing another table asks Save Changes?; Yes writes the
        ' change to the file before the second table is shown.
        Answer(Reply(DialogResult.Yes, oCaptions))
        oTables.CurrentCell = oTables.Item(0, 1)

        Assert.Equal({"Save Changes?"}, oCaptions)
        Assert.Equal("Books", ControlText(oForm, "lblColumns"))
        Assert.Equal("Xena", ReadBack(sPath).Tables("Authors").Rows(0)("Name"))
    End Sub
End Class
