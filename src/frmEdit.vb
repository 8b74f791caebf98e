Imports System.IO
Imports System.Xml
Imports System.Data.SqlTypes

Public Class frmEdit
    ''' <summary>
    ''' Shows the form before DoEvents, so the loading message can paint while the table loads.
    ''' </summary>
    Public Sub ShowEditMode()
        Me.Show()
        Dim sSavingText As String = Me.msgSavingChanges.Text

        Me.msgSavingChanges.Text = "Loading Table.  Please Wait . . . ."
        Me.msgSavingChanges.Visible = True
        Application.DoEvents()

        LoadTableList()
        LoadTableSchema()

        Me.Text = "XML Editor by samplesoft.example :: " & Common.oXMLDB.dsXMLDatabase.DataSetName

        If Me.dgTableList.Rows.Count = 0 Then
            Me.lblTables.Text = "No XML Databases Found. Please OPEN an XML Database."
            Me.lblTables.ForeColor = Color.Firebrick

            Me.lblColumns.Visible = False
        Else
            Me.dgTableList.Rows(0).Selected = True

            Me.lblColumns.Visible = True
            Me.lblTables.ForeColor = Color.Navy
            Me.lblTables.Text = Me.dgTableList.Rows.Count & " XML Tables Found"
            Me.lblFileName.Text = Common.oXMLDB.sXMLFile
        End If

        Me.msgSavingChanges.Visible = False
        ' The same label shows saving and loading messages, so its original text is put back
        ' afterwards.
        Me.msgSavingChanges.Text = sSavingText
    End Sub

    Private Sub dgXMLData_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgXMLData.DataError
        Dim sDataType As String

        ' e.ColumnIndex indexes the DataTable's columns directly, so the grid's columns must keep
        ' the table's column order. Reordering by drag changes only DisplayIndex.
        sDataType = Common.oXMLDB.dsXMLDatabase.Tables.Item(Me.dgTableList.CurrentRow.Cells(0).Value).Columns.Item(e.ColumnIndex).DataType.ToString

        ' Shortens the type name for the message, e.g. "System.Int32" becomes "Int32".
        sDataType = sDataType.Replace("System.", "")
        MsgBox("You have made an invalid entry for this column. " & vbCrLf & " Please try again correctly formatting the cell for a data type of [" & sDataType & "]", MsgBoxStyle.Information, "Improper Data Type or Format")

        Me.dgTableList.SelectedRows(0).Cells(0).ToString()
    End Sub

    Private Sub dgXMLData_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgXMLData.SelectionChanged
        Try
            ' CurrentRow.Index is zero-based, so the first of 5 rows shows "Row 1 of 5". The count
            ' comes from the DataTable, which has no row for the grid's new-row placeholder.
            Me.lblCount.Text = "Row " & Me.dgXMLData.CurrentRow.Index + 1 & " of " & _
            Common.oXMLDB.dsXMLDatabase.Tables.Item(dgTableList.SelectedRows(0).Cells(0).Value).Rows.Count
        Catch oException As Exception
            'Do Nothing
        End Try
    End Sub

    Private Sub frmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Row buttons and the data grid stay off until a table is loaded; AddRow, RemoveRow and
        ' SaveTable all return early while the grid is disabled.
        Me.butSaveData.Enabled = False
        Me.butAddRow.Enabled = False
        Me.butRemoveRow.Enabled = False

        'Check to see if this is the Professional Version of This Program and Toggle Add / Remove New Data, and DataBase / Table related Menu Commands
        Me.ViewToolStripMenuItem.Visible = Common.bProVersion

        'lets start off with Design Mode
        Me.dgXMLData.Enabled = False

        Me.lblTables.Text = "No XML Databases Found. Please OPEN an XML Database."
        Me.lblTables.ForeColor = Color.Firebrick
    End Sub

    Private Sub frmEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' An enabled Save button is this form's only record of unsaved changes; every prompt to
        ' save checks it.
        If Me.butSaveData.Enabled Then
            Select Case MsgBox("You have made changes to the XML Database.  Do you want to save?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save Changes?")
                Case = MsgBoxResult.Yes
                    If ValidateForm() Then
                        SaveTable()
                    Else
                        e.Cancel = True

                        Exit Sub
                    End If
            End Select
        End If

        Me.butSaveData.Enabled = False

        'Close This Form
        On Error Resume Next
        ' When the design form is hidden, this was the last visible form, so the application
        ' exits. Application.Exit raises FormClosing again, which must not call it once more.
        If frmDesign.Visible = False And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
            ' A DoEvents after Exit would take the quit message from the program's loop.
            Exit Sub
        End If

        Me.msgSavingChanges.Visible = True
        Application.DoEvents()
    End Sub

    Private Sub butSaveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSaveData.Click
        If ValidateForm() Then
            SaveTable()
        End If
    End Sub

    Private Sub butAddRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddRow.Click
        AddRow()
    End Sub

    Private Sub butRemoveRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRemoveRow.Click
        RemoveRow()
    End Sub

    Private Sub dgXMLData_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgXMLData.CellEnter
        ' The new-row placeholder cannot be removed, so Remove is off there. Add follows Remove,
        ' so both are off on the placeholder.
        Me.butRemoveRow.Enabled = Not (Me.dgXMLData.CurrentRow.Index = Me.dgXMLData.NewRowIndex)
        Me.butAddRow.Enabled = Me.butRemoveRow.Enabled
    End Sub

    Private Sub dgXMLData_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgXMLData.CellValueChanged
        ' Any committed cell edit marks the table as having unsaved changes.
        Me.butSaveData.Enabled = True
    End Sub

    Private Sub dgTableList_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTableList.CurrentCellChanged
        If Me.butSaveData.Enabled = True Then
            Select Case MsgBox("You have made changes to this table's Data.  Do you want to save them?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Save Changes?")
                Case = MsgBoxResult.Yes
                    SaveTable()
            End Select
        End If

        ' If the answer is No, the edits stay in the DataSet, but LoadTableSchema clears the save
        ' flag, so nothing prompts about them again. Mono raises this event before it selects the
        ' new current row, which LoadTableSchema reads.
        If Not Me.dgTableList.CurrentRow Is Nothing Then Me.dgTableList.ClearSelection() : Me.dgTableList.CurrentRow.Selected = True
        LoadTableSchema()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveAs()
    End Sub

    Private Sub NewXMLFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.butSaveData.Enabled = True Then
            Select Case MsgBox("Do you want to save your changes before creating a new XML Database File?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save Changes?")
                Case = MsgBoxResult.Yes
                    If ValidateForm() Then
                        SaveTable()
                    Else
                        Exit Sub
                    End If
            End Select
        End If

        'Close any Records that are active
        CloseRecord()

        dlgNewXMLDB.ShowDialog(Me)

        Me.Text = "XML Editor by samplesoft.example :: " & Common.oXMLDB.dsXMLDatabase.DataSetName
        Me.lblFileName.Text = Common.oXMLDB.sXMLFile

        'Allow user to enter data
        Me.dgXMLData.Enabled = True
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If Me.butSaveData.Enabled = True Then
            Select Case MsgBox("Do you want to save your changes before opening a new XML Database File?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save Changes?")
                Case = MsgBoxResult.Yes
                    If ValidateForm() Then
                        SaveTable()
                    Else
                        Exit Sub
                    End If
            End Select
        End If

        'Close any Records that are active
        CloseRecord()

        ' CloseRecord first drops the old bindings and marks the file as new. A successful load
        ' clears that mark again.
        LoadXMLFile()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveTable()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        If Me.butSaveData.Enabled = True Then
            Select Case MsgBox("Do you want to save your changes before Exiting the program?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save Changes?")
                Case = MsgBoxResult.Yes
                    If ValidateForm() Then
                        SaveTable()
                    Else
                        Exit Sub
                    End If
            End Select
        End If

        ' The question has been answered, so FormClosing does not ask it again.
        Me.butSaveData.Enabled = False
        Application.Exit()
    End Sub

    Private Sub mnuAddRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddRow.Click
        AddRow()
    End Sub

    Private Sub mnuRemoveRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoveRow.Click
        RemoveRow()
    End Sub


    Private Sub DesignModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesignModeToolStripMenuItem.Click
        If Me.butSaveData.Enabled = True Then
            Select Case MsgBox("You have made changes to the XML Database.  Do you want to save?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save Changes?")
                Case = MsgBoxResult.Yes
                    If ValidateForm() Then
                        SaveTable()
                    End If
            End Select
        End If

        ' Clearing the flag keeps FormClosing from asking a second time, so answering No here
        ' drops the prompt for unsaved edits.
        Me.butSaveData.Enabled = False

        ' The design form is shown before this form closes, so FormClosing finds it visible and
        ' does not call Application.Exit.
        frmDesign.ShowDesignMode()

        'Close This Form
        Me.Close()
    End Sub

    Private Sub EditModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditModeToolStripMenuItem.Click
        'We should already be in Edit Mode, so do nothing.
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        'Show About Form
        AboutBox.Show(Me)
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.CloseRecord()
    End Sub

    Public Sub CloseRecord()
        ' Each step still runs if an earlier one throws, so the form always ends in the closed
        ' state.
        On Error Resume Next

        'To Close a record, simply set all variables to Empty

        ' Mono writes an open edit back when the grid is unbound, which would mark the closed
        ' table as changed.
        Me.dgXMLData.CancelEdit()
        Me.dgXMLData.DataSource = Nothing
        ' The grids are unbound before Rows.Clear, because clearing the rows of a bound
        ' DataGridView throws.
        Me.dgXMLData.DataMember = Nothing
        Me.dgTableList.DataSource = Nothing
        Me.dgTableList.DataMember = Nothing

        Me.dgXMLData.Rows.Clear()
        Me.dgTableList.Rows.Clear()

        'disable or Enable Controls
        Me.dgXMLData.Enabled = False
        Me.butAddRow.Enabled = Me.dgXMLData.Enabled
        Me.butRemoveRow.Enabled = Me.dgXMLData.Enabled
        Me.butSaveData.Enabled = Me.dgXMLData.Enabled

        Common.oXMLDB.sXMLFile = ""
        ' With no file path left, the next save goes through SaveAs and asks for a name.
        Common.bNewFile = True

        Me.lblCount.Text = ""
        Me.lblFileName.Text = ""

        'Return Columns list to default settings
        Me.lblTables.Text = "No XML Databases Found. Please OPEN or create a NEW XML Database."
        Me.lblTables.ForeColor = Color.Firebrick

        Me.lblColumns.Visible = False
    End Sub

    Public Sub LoadTableList()
        Dim iCounter As Integer

        Try
            Me.dgTableList.Rows.Clear()

            For iCounter = 0 To Common.oXMLDB.dsXMLDatabase.Tables.Count - 1
                Me.dgTableList.Rows.Add(Common.oXMLDB.dsXMLDatabase.Tables(iCounter).TableName)
            Next iCounter

            'Sort our new List

            Me.dgTableList.Sort(Me.dgTableList.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            ' On an empty DataSet there is no row 0. The exception is swallowed and the list stays
            ' empty. Row 0 is made current, which selects it: under Mono, Selected alone leaves the
            ' first added row current and selected too.
            Me.dgTableList.CurrentCell = Me.dgTableList.Rows(0).Cells(0)

        Catch oException As Exception
            'Do nothing
        End Try
    End Sub

    Public Sub LoadTableSchema()
        'Open A specific Table and update the dgXMLData with the records from that form

        Dim sSavingText As String = Me.msgSavingChanges.Text

        Me.msgSavingChanges.Text = "Loading Table.  Please Wait . . . ."
        Me.msgSavingChanges.Visible = True
        Application.DoEvents()

        Try
            ' This throws when no table row is selected. The catch then leaves the previous
            ' binding in place and skips enabling the grid.
            Dim sActiveTable As String = Me.dgTableList.SelectedRows(0).Cells(0).Value

            ' Binding to the whole DataSet with the table name as DataMember means grid edits
            ' change the shared DataSet in memory. Nothing reaches the file until a save.
            Me.dgXMLData.DataSource = Common.oXMLDB.dsXMLDatabase
            Me.dgXMLData.DataMember = sActiveTable
            ' Mono keeps the editor of the cell that was current before, with its old value; that
            ' edit is dropped so that leaving the cell does not write it into this table.
            Me.dgXMLData.CancelEdit()
            ' A freshly bound table has no unsaved edits, so the flag is reset here.
            Me.butSaveData.Enabled = False
            Me.lblColumns.Text = sActiveTable.ToString()
            Me.dgXMLData.Enabled = True
        Catch oException As Exception
            'Do Nothing
        End Try

        Me.msgSavingChanges.Visible = False
        Me.msgSavingChanges.Text = sSavingText
        Application.DoEvents()
    End Sub

    Public Sub SaveToXMLFile()
        If Common.bNewFile = True Then
            SaveAs()
        Else

            Common.oXMLDB.Save()
            Common.bNewFile = False

        End If

    End Sub

    Public Sub SaveAs()
        Dim dlgFile As New SaveFileDialog

        dlgFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        dlgFile.Filter = "XML File (*.XML)|*.xml"
        ' The suggested name comes from the DataSet name, so a DataSet named Library is offered as
        ' "Library.xml".
        dlgFile.FileName = Common.oXMLDB.dsXMLDatabase.DataSetName & ".xml"

        If dlgFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The path is set only when the dialog returns OK. Cancelling leaves both the path and
            ' the data unchanged.
            Common.oXMLDB.sXMLFile = dlgFile.FileName
            ' The file has a path now, so the save below writes it rather than asking again.
            Common.bNewFile = False

            SaveTable()
        End If

    End Sub

    Public Function ValidateForm() As Boolean
        Return True
    End Function

    Public Sub SaveTable()
        ' A disabled grid means no table is loaded, so there is nothing to save.
        If Me.dgXMLData.Enabled = False Then Exit Sub

        'Show Saving Message
        Me.msgSavingChanges.Visible = True
        Application.DoEvents()

        SaveToXMLFile()

        Me.msgSavingChanges.Visible = False
        Me.butSaveData.Enabled = False

    End Sub

    Public Sub LoadXMLFile()
        Try
            With Me.dlgOpenFile
                ' The list is cleared before the dialog opens, so a load that fails leaves it
                ' empty.
                Me.dgTableList.Rows.Clear()

                .Filter = "XML Files|*.xml"
                .Title = "Select your XML Database"
                ' Cancelling leaves the form closed and the file new, rather than loading the name
                ' the dialog kept.
                If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

                'Try Loading the File
                If .FileName <> "" Then
                    If Not Common.oXMLDB.LoadXMLFile(.FileName) Then MsgBox("The file could not be opened as an XML Database.", MsgBoxStyle.Critical, "Unable to Open File!")
                End If


            End With
        Catch oException As Exception
            'Do Nothing
            Exit Sub
        End Try

        Dim sSavingText As String = Me.msgSavingChanges.Text

        Me.msgSavingChanges.Text = "Loading Table.  Please Wait . . . ."
        Me.msgSavingChanges.Visible = True
        Application.DoEvents()

        LoadTableList()
        LoadTableSchema()

        Me.Text = "XML Editor by samplesoft.example :: " & Common.oXMLDB.dsXMLDatabase.DataSetName
        Me.lblFileName.Text = Common.oXMLDB.sXMLFile

        If Me.dgTableList.Rows.Count = 0 Then
            Me.lblTables.Text = "No XML Databases Found. Please OPEN or create a NEW XML Database."
            Me.lblTables.ForeColor = Color.Firebrick

            Me.lblColumns.Visible = False
        Else
            Me.dgTableList.Rows(0).Selected = True

            Me.lblColumns.Visible = True
            Me.lblTables.ForeColor = Color.Navy
            Me.lblTables.Text = Me.dgTableList.Rows.Count & " Tables Found"
        End If

        ' The file now has a path, so Save writes back to it instead of asking for a name.
        Common.bNewFile = False
        Me.msgSavingChanges.Visible = False
        Me.msgSavingChanges.Text = sSavingText
    End Sub

    Public Sub AddRow()
        If Me.dgXMLData.Enabled = False Then Exit Sub

        With Me.dgXMLData
            ' Editing starts in column 0 of a new row at the end of the table. The grid has no
            ' new-row placeholder: Mono breaks on one in a bound grid. This needs at least one
            ' column.
            Common.oXMLDB.dsXMLDatabase.Tables(.DataMember).Rows.Add()
            .CurrentCell = .Item(0, .Rows.Count - 1)
            .CurrentRow.Selected = False
            ' False places the caret without selecting the cell's text.
            .BeginEdit(False) 'Begin In Cell Editing MOde

            ' The flag is set before anything is typed, so an added row that stays empty still
            ' counts as a change.
            Me.butSaveData.Enabled = True
        End With
    End Sub

    Public Sub RemoveRow()
        If Me.dgXMLData.Enabled = False Then Exit Sub

        With Me.dgXMLData
            ' Rows.Remove throws on the uncommitted new row, so the placeholder is skipped.
            If .CurrentRow Is Nothing OrElse .CurrentRow.IsNewRow Then Exit Sub

            .CurrentRow.Selected = True

            Dim sSavingText As String = Me.msgSavingChanges.Text

            Me.msgSavingChanges.Text = "Updating Table.  Please Wait . . . ."
            Me.msgSavingChanges.Visible = True
            Application.DoEvents()

            ' The row's DataRow is deleted from the table in memory, which takes the row out of the
            ' grid; Mono's Rows.Remove would take it out of the grid alone. The open edit is
            ' dropped first, else Mono writes it into the next row; so is the edit Mono then
            ' begins there before its values are in place. The file changes only on save.
            .CancelEdit()
            CType(.CurrentRow.DataBoundItem, DataRowView).Delete()
            .CancelEdit()
            ' Mono raises no SelectionChanged after the delete, so the row count is written here.
            dgXMLData_SelectionChanged(Nothing, Nothing)
            Me.butSaveData.Enabled = True

            Me.msgSavingChanges.Visible = False
            Me.msgSavingChanges.Text = sSavingText
            Application.DoEvents()

        End With
    End Sub

    Private Sub lblTables_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTables.Click

    End Sub

    Private Sub dgXMLData_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgXMLData.CellContentClick

    End Sub

    Private Sub MakeADonationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.samplesoft.example/Donate.asp")
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Process.Start("http://www.samplesoft.example/Donate.asp")
    End Sub

    Private Sub lnkPrivedor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPrivedor.LinkClicked
        Process.Start("http://www.samplesoft.example")
    End Sub

    Private Sub VisitPRIVEDORToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitPRIVEDORToolStripMenuItem.Click
        Process.Start("http://www.samplesoft.example")

    End Sub

    Private Sub GettingStartedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GettingStartedToolStripMenuItem.Click
        dlbNewSetup.ShowDialog(Me)
    End Sub

End Class
