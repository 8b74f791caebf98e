Imports System.IO
Imports EasyXMLEditorPro

''' <summary>
''' xUnit makes a new instance for each fact and disposes it afterwards, so StartAfresh runs after
''' every test and the next one starts from the program's starting state.
''' </summary>
Public Class DesignModeTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        StartAfresh()
    End Sub

    ''' <summary>The Design window, shown as View > Design Mode shows it.</summary>
    Private Function DesignWindow() As frmDesign
        ' Forms.frmDesign is the My.Forms default instance, so it is made again on access once a
        ' test has disposed it.
        Dim oForm As frmDesign = Forms.frmDesign
        ' ShowDesignMode runs only when the window is not already on screen, so a helper called
        ' twice in one test does not show it twice.
        If Not oForm.Visible Then oForm.ShowDesignMode()
        Return oForm
    End Function

    ''' <summary>File > Open XML File in Design mode, answering its file dialog.</summary>
    Private Function OpenInDesignMode(ByVal sPath As String) As frmDesign
        Dim oForm As frmDesign = DesignWindow()
        ' The answer must be queued before the click, because PerformClick blocks inside the modal
        ' file dialog until the timer answers it.
        Answer(FilePath(sPath))
        oForm.OpenToolStripMenuItem.PerformClick()
        Return oForm
    End Function

    ''' <summary>File > New XML File in Design mode, answering dlgNewXMLDB.</summary>
    Private Function NewDatabase(ByVal sName As String, ByVal sTable As String, Optional ByVal oFirstTry As List(Of Color) = Nothing) As frmDesign
        Dim oForm As frmDesign = DesignWindow()
        ' With oFirstTry, Save is pressed first with both boxes empty, and the colours that press
        ' leaves on them are recorded before the real names are typed.
        Answer(Sub(f)
                   Dim oDialog As dlgNewXMLDB = CType(f, dlgNewXMLDB)
                   If oFirstTry IsNot Nothing Then
                       oDialog.butSaveData.PerformClick()
                       oFirstTry.Add(oDialog.txtXMLName.BackColor)
                       oFirstTry.Add(oDialog.txtTableName.BackColor)
                   End If
                   oDialog.txtXMLName.Text = sName
                   oDialog.txtTableName.Text = sTable
                   oDialog.butSaveData.PerformClick()
               End Sub)
        oForm.NewXMLFileToolStripMenuItem.PerformClick()
        Return oForm
    End Function

    <Fact>
    Public Sub SwitchingModesShowsTheSameDatabase()
        Dim oEdit As frmEdit = Forms.frmEdit
        oEdit.ShowEditMode()
        oEdit.CloseRecord()
        Answer(FilePath(Sample("shop.xml")))
        oEdit.OpenToolStripMenuItem.PerformClick()

        ' Switching modes disposes the Edit window rather than hiding it, and the Design window
        ' shows the database already loaded, starting from its first table.
        oEdit.DesignModeToolStripMenuItem.PerformClick()
        Dim oDesign As frmDesign = Forms.frmDesign
        Assert.True(oDesign.Visible)
        Assert.True(oEdit.IsDisposed)
        Assert.Equal("Columns in Customers", ControlText(oDesign, "lblColumns"))
        Assert.Equal("CustomerID", Grid(oDesign, "dgXMLData").Rows(0).Cells(0).Value)

        oDesign.EditModeToolStripMenuItem.PerformClick()
        Assert.True(oDesign.IsDisposed)
        ' Forms.frmEdit is a new default instance here, because the earlier one is disposed; Edit
        ' mode's label shows the bare table name, without the "Columns in" prefix.
        Assert.True(Forms.frmEdit.Visible)
        Assert.Equal("Customers", ControlText(Forms.frmEdit, "lblColumns"))
    End Sub

    <Fact>
    Public Sub NewDatabaseMarksTheFirstBlankNameAndListsItsTable()
        Dim oFirstTry As New List(Of Color)

        Dim oForm As frmDesign = NewDatabase("Garden", "Plants", oFirstTry)

        ' Only the name box turns pink on the empty try; the table name box stays white.
        Assert.Equal({Color.Pink, Color.White}, oFirstTry)
        ' The typed name becomes the DataSet's name, and the table name becomes the first listed
        ' table.
        Assert.Equal("Garden", Common.oXMLDB.dsXMLDatabase.DataSetName)
        Assert.Equal("Plants", Grid(oForm, "dgTableList").Rows(0).Cells(0).Value)
        Assert.True(Grid(oForm, "dgXMLData").Enabled)
    End Sub

    <Fact>
    Public Sub AddTableRefusesABlankOrExistingNameAndListsANewOne()
        Dim oForm As frmDesign = OpenInDesignMode(Sample("shop.xml"))
        Dim oCaptions As New List(Of String)
        Dim oBlank As Color
        Dim bStayed As Boolean

        ' The dialog is answered with three presses: an empty name, then a name that differs from
        ' an existing table only in case and surrounding spaces, then a new name.
        Answer(Sub(f)
                   Dim oDialog As dlgNewTable = CType(f, dlgNewTable)
                   oDialog.butSaveData.PerformClick()
                   oBlank = oDialog.txtTableName.BackColor
                   oDialog.txtTableName.Text = " customers "
                   ' Queued just before the second press, which opens a message box; bStayed then
                   ' shows the dialog stays open after that refusal.
                   Answer(Reply(DialogResult.OK, oCaptions))
                   oDialog.butSaveData.PerformClick()
                   bStayed = oDialog.Visible
                   oDialog.txtTableName.Text = "Orders"
                   oDialog.butSaveData.PerformClick()
               End Sub)
        oForm.butNewTable.PerformClick()

        Assert.Equal(Color.Pink, oBlank)
        Assert.Equal({"Table Already Exists!"}, oCaptions)
        Assert.True(bStayed)
        Dim oTables As DataGridView = Grid(oForm, "dgTableList")
        ' shop.xml has two tables, so the new one makes three and becomes current; its column grid
        ' holds only the new-row line, so Count - 1 is 0.
        Assert.Equal(3, oTables.Rows.Count)
        Assert.Equal("Orders", oTables.CurrentRow.Cells(0).Value)
        Assert.Equal(0, Grid(oForm, "dgXMLData").Rows.Count - 1)
    End Sub

    <Fact>
    Public Sub SaveRebuildsTheTableInGridOrderKeepingKeptAndRenamedData()
        Dim sPath As String = Sample("shop.xml")
        Dim oForm As frmDesign = OpenInDesignMode(sPath)
        Dim oGrid As DataGridView = Grid(oForm, "dgXMLData")
        Dim oCaptions As New List(Of String)

        ' Giving the second row the first row's name makes Save fail with a message and leaves
        ' Save enabled for another try.
        oGrid.Rows(1).Cells(0).Value = "CustomerID"
        Answer(Reply(DialogResult.OK, oCaptions))
        oForm.butSaveData.PerformClick()
        Assert.Equal({"Save Failed!"}, oCaptions)
        Assert.True(oForm.butSaveData.Enabled)

        oGrid.Rows(0).Cells(1).Value = "Int64"
        oGrid.Rows(1).Cells(0).Value = "FullName"
        ' Row 2 is removed and Email is appended in its place; Up then moves Email above FullName,
        ' and Down on the last data row leaves FullName where it is, as the assertion shows.
        oGrid.CurrentCell = oGrid.Item(0, 2)
        oForm.butRemoveRow.PerformClick()
        oGrid.Rows.Add("Email", "String")
        oGrid.CurrentCell = oGrid.Item(0, 2)
        oForm.butRowUp.PerformClick()
        oGrid.CurrentCell = oGrid.Item(0, 2)
        oForm.butRowDown.PerformClick()
        Assert.Equal("FullName", oGrid.Rows(2).Cells(0).Value)
        oForm.butSaveData.PerformClick()

        ' The saved columns follow the grid's order, the renamed column keeps its data, and the
        ' other table keeps its rows.
        Dim oCustomers As DataTable = ReadBack(sPath).Tables("Customers")
        Assert.Equal({"CustomerID", "Email", "FullName"}, oCustomers.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Assert.Equal(GetType(Int64), oCustomers.Columns("CustomerID").DataType)
        Assert.Equal("Ann", oCustomers.Rows(0)("FullName"))
        Assert.Equal(3, ReadBack(sPath).Tables("Products").Rows.Count)
    End Sub

    <Fact>
    Public Sub ANewDatabaseAsksItsSchemaThenItsPathAndWritesTheXsdBesideIt()
        Dim sPath As String = Path.Combine(Path.GetDirectoryName(Sample("shop.xml")), "Garden.xml")
        Dim oForm As frmDesign = NewDatabase("Garden", "Plants")
        Grid(oForm, "dgXMLData").Rows.Add("Name", "String")

        ' The schema dialog comes first; choosing XSD and pressing Save opens the file dialog,
        ' which the nested Answer, queued before that press, fills in.
        Answer(Sub(f)
                   Dim oDialog As dlgSaveSchema = CType(f, dlgSaveSchema)
                   oDialog.RBXSD.Checked = True
                   Answer(FilePath(sPath))
                   oDialog.butSaveData.PerformClick()
               End Sub)
        oForm.butSaveData.PerformClick()

        Assert.True(File.Exists(Path.ChangeExtension(sPath, ".xsd")))
        ' With XSD chosen, the schema goes to a file beside the data, and the data file carries
        ' none.
        Assert.DoesNotContain("xs:schema", File.ReadAllText(sPath))
        Assert.Equal(XMLSchemaType.XSD, CType(tSchemaType, XMLSchemaType))
        Assert.Equal("Name", ReadBack(sPath).Tables("Plants").Columns(0).ColumnName)
    End Sub

    <Fact>
    Public Sub TheInlineChoiceMakesSaveEmbedTheSchema()
        ' Starts with embedding off. Pressing Save without touching the choices leaves Inline
        ' selected, and that turns embedding on.
        Common.oXMLDB.bIncludeSchema = False
        Answer(Sub(f) CType(f, dlgSaveSchema).butSaveData.PerformClick())

        ' ShowDialog blocks until the queued answer closes the dialog.
        Forms.dlgSaveSchema.ShowDialog()

        Assert.True(Common.oXMLDB.bIncludeSchema)
        Assert.Equal(XMLSchemaType.Inline, CType(tSchemaType, XMLSchemaType))
    End Sub

    <Fact>
    Public Sub RemoveAsksThenTakesTheTableOutOfTheFileAtOnce()
        Dim sPath As String = Sample("shop.xml")
        Dim oForm As frmDesign = OpenInDesignMode(sPath)
        Dim oTables As DataGridView = Grid(oForm, "dgTableList")
        Dim oCaptions As New List(Of String)
        ' The list is sorted, so row 1 is Products.
        oTables.CurrentCell = oTables.Item(0, 1)

        Answer(Reply(DialogResult.Yes, oCaptions))
        oForm.butRemoveTable.PerformClick()

        Assert.Equal({"Confirm Table Removal!!"}, oCaptions)
        Assert.Null(Common.oXMLDB.dsXMLDatabase.Tables("Products"))
        Assert.Equal(1, oTables.Rows.Count)
        ' The table is gone from the file without Save being pressed.
        Assert.Null(ReadBack(sPath).Tables("Products"))
    End Sub

    ''' <summary>
    ''' Makes iRow current and raises the grid's RowValidating as .NET's grid does when the user
    ''' leaves the row (Mono's never does); returns e.Cancel.
    ''' </summary>
    Private Function LeaveRow(ByVal oGrid As DataGridView, ByVal iRow As Integer, ByVal oCaptions As List(Of String)) As Boolean
        oGrid.CurrentCell = oGrid.Item(0, iRow)
        Dim e As New DataGridViewCellCancelEventArgs(0, iRow)
        ' Using disposes the timer, which withdraws the answer if no message box showed, so it
        ' cannot answer a dialog in a later step.
        Using oAnswer As Timer = Answer(Reply(DialogResult.OK, oCaptions))
            ' Called through reflection because OnRowValidating is protected.
            GetType(DataGridView).GetMethod("OnRowValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oGrid, {e})
        End Using
        Return e.Cancel
    End Function

    <Fact>
    Public Sub LeavingAColumnRowChecksItsTypeItsNameAndThatTheNameIsNew()
        Dim oForm As frmDesign = OpenInDesignMode(Sample("shop.xml"))
        Dim oGrid As DataGridView = Grid(oForm, "dgXMLData")
        Dim oCaptions As New List(Of String)
        ' Rows.Add with one value leaves the type cell empty.
        Dim iRow As Integer = oGrid.Rows.Add("Email")

        ' Each case clears the previous case's fault, so the caption shows which check that case
        ' reached: type, then duplicate name, then empty name.
        Assert.True(LeaveRow(oGrid, iRow, oCaptions))
        Assert.Equal({"Data Type Needed!"}, oCaptions)

        oCaptions.Clear()
        oGrid.Rows(iRow).SetValues("name", "String")
        Assert.True(LeaveRow(oGrid, iRow, oCaptions))
        Assert.Equal({"Duplicate Entry Found!"}, oCaptions)

        oCaptions.Clear()
        oGrid.Rows(iRow).Cells(0).Value = Nothing
        Assert.True(LeaveRow(oGrid, iRow, oCaptions))
        Assert.Equal({"Column Name Needed!"}, oCaptions)

        oCaptions.Clear()
        oGrid.Rows(iRow).Cells(0).Value = "Email"
        Assert.False(LeaveRow(oGrid, iRow, oCaptions))
        Assert.Empty(oCaptions)
    End Sub
End Class
