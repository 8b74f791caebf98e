<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents oMenuEdit As System.Windows.Forms.MenuStrip
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemoveRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents dgXMLData As System.Windows.Forms.DataGridView
    Private WithEvents dgTableList As System.Windows.Forms.DataGridView
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents butRemoveRow As System.Windows.Forms.Button
    Friend WithEvents butSaveData As System.Windows.Forms.Button
    Friend WithEvents butAddRow As System.Windows.Forms.Button
    Friend WithEvents Table As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesignModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents lblColumns As System.Windows.Forms.Label
    Private WithEvents lblCount As System.Windows.Forms.Label
    Private WithEvents lblTables As System.Windows.Forms.Label
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msgSavingChanges As System.Windows.Forms.Label
    Private WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lnkPrivedor As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VisitPRIVEDORToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GettingStartedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEdit))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.oMenuEdit = New System.Windows.Forms.MenuStrip
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddRow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRemoveRow = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DesignModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.VisitPRIVEDORToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog
        Me.dgXMLData = New System.Windows.Forms.DataGridView
        Me.dgTableList = New System.Windows.Forms.DataGridView
        Me.Table = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblColumns = New System.Windows.Forms.Label
        Me.lblCount = New System.Windows.Forms.Label
        Me.lblTables = New System.Windows.Forms.Label
        Me.msgSavingChanges = New System.Windows.Forms.Label
        Me.lblFileName = New System.Windows.Forms.Label
        Me.lnkPrivedor = New System.Windows.Forms.LinkLabel
        Me.butAddRow = New System.Windows.Forms.Button
        Me.butRemoveRow = New System.Windows.Forms.Button
        Me.butSaveData = New System.Windows.Forms.Button
        Me.GettingStartedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.oMenuEdit.SuspendLayout()
        CType(Me.dgXMLData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgTableList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'oMenuEdit
        '
        Me.oMenuEdit.BackColor = System.Drawing.SystemColors.MenuBar
        Me.oMenuEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.oMenuEdit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oMenuEdit.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.oMenuEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.InToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.oMenuEdit.Location = New System.Drawing.Point(0, 0)
        Me.oMenuEdit.Name = "oMenuEdit"
        Me.oMenuEdit.ShowItemToolTips = True
        Me.oMenuEdit.Size = New System.Drawing.Size(907, 28)
        Me.oMenuEdit.TabIndex = 15
        Me.oMenuEdit.Text = "MenuStrip1"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.CloseToolStripMenuItem, Me.ToolStripSeparator2, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem})
        Me.TestToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TestToolStripMenuItem.Image = CType(resources.GetObject("TestToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(56, 24)
        Me.TestToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.OpenToolStripMenuItem.Text = "Open XML File"
        Me.OpenToolStripMenuItem.ToolTipText = "Open A Photo Directory"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = My.Resources.Resources.Close
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.CloseToolStripMenuItem.Text = "Close XML File"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(160, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveToolStripMenuItem.Text = "Save "
        Me.SaveToolStripMenuItem.ToolTipText = "Save Changes "
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Image = CType(resources.GetObject("SaveAsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As . . ."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(160, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources._Exit
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        Me.ExitToolStripMenuItem.ToolTipText = "Close and Exit this program"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddRow, Me.mnuRemoveRow, Me.ToolStripSeparator1})
        Me.EditToolStripMenuItem.Image = CType(resources.GetObject("EditToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(61, 24)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'mnuAddRow
        '
        Me.mnuAddRow.Image = CType(resources.GetObject("mnuAddRow.Image"), System.Drawing.Image)
        Me.mnuAddRow.Name = "mnuAddRow"
        Me.mnuAddRow.Size = New System.Drawing.Size(168, 26)
        Me.mnuAddRow.Text = "Add A Row"
        Me.mnuAddRow.ToolTipText = "Create a New Photo XML Database"
        '
        'mnuRemoveRow
        '
        Me.mnuRemoveRow.Image = CType(resources.GetObject("mnuRemoveRow.Image"), System.Drawing.Image)
        Me.mnuRemoveRow.Name = "mnuRemoveRow"
        Me.mnuRemoveRow.Size = New System.Drawing.Size(168, 26)
        Me.mnuRemoveRow.Text = "Remove Row"
        Me.mnuRemoveRow.ToolTipText = "Delete this photo XML Database from the Directory"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(165, 6)
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditModeToolStripMenuItem, Me.DesignModeToolStripMenuItem})
        Me.ViewToolStripMenuItem.Image = My.Resources.Resources.ViewDocument
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(68, 24)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'EditModeToolStripMenuItem
        '
        Me.EditModeToolStripMenuItem.Image = My.Resources.Resources.NotepadRed
        Me.EditModeToolStripMenuItem.Name = "EditModeToolStripMenuItem"
        Me.EditModeToolStripMenuItem.Size = New System.Drawing.Size(206, 26)
        Me.EditModeToolStripMenuItem.Text = "View and Edit Mode"
        '
        'DesignModeToolStripMenuItem
        '
        Me.DesignModeToolStripMenuItem.Image = My.Resources.Resources.Settings
        Me.DesignModeToolStripMenuItem.Name = "DesignModeToolStripMenuItem"
        Me.DesignModeToolStripMenuItem.Size = New System.Drawing.Size(206, 26)
        Me.DesignModeToolStripMenuItem.Text = "Design Mode"
        '
        'InToolStripMenuItem
        '
        Me.InToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ToolStripSeparator4, Me.VisitPRIVEDORToolStripMenuItem, Me.GettingStartedToolStripMenuItem})
        Me.InToolStripMenuItem.Image = CType(resources.GetObject("InToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InToolStripMenuItem.Name = "InToolStripMenuItem"
        Me.InToolStripMenuItem.Size = New System.Drawing.Size(65, 24)
        Me.InToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.AboutToolStripMenuItem.Text = "About"
        Me.AboutToolStripMenuItem.ToolTipText = "About SampleSoft Photo XML Database"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(176, 6)
        '
        'VisitPRIVEDORToolStripMenuItem
        '
        Me.VisitPRIVEDORToolStripMenuItem.Image = My.Resources.Resources.Go
        Me.VisitPRIVEDORToolStripMenuItem.Name = "VisitPRIVEDORToolStripMenuItem"
        Me.VisitPRIVEDORToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.VisitPRIVEDORToolStripMenuItem.Text = "Visit SampleSoft"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.Donate
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(81, 24)
        Me.ToolStripMenuItem1.Text = "Buy Me"
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.FileName = "*.xml"
        '
        'dgXMLData
        '
        Me.dgXMLData.AllowDrop = True
        Me.dgXMLData.AllowUserToAddRows = False
        Me.dgXMLData.AllowUserToOrderColumns = True
        Me.dgXMLData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgXMLData.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgXMLData.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgXMLData.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.dgXMLData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkSeaGreen
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgXMLData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgXMLData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgXMLData.Cursor = System.Windows.Forms.Cursors.Arrow
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgXMLData.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgXMLData.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgXMLData.EnableHeadersVisualStyles = False
        Me.dgXMLData.Location = New System.Drawing.Point(141, 62)
        Me.dgXMLData.Name = "dgXMLData"
        Me.dgXMLData.RowHeadersWidth = 25
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgXMLData.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgXMLData.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.dgXMLData.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgXMLData.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgXMLData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgXMLData.Size = New System.Drawing.Size(632, 384)
        Me.dgXMLData.TabIndex = 44
        '
        'dgTableList
        '
        Me.dgTableList.AllowUserToAddRows = False
        Me.dgTableList.AllowUserToDeleteRows = False
        Me.dgTableList.AllowUserToOrderColumns = True
        Me.dgTableList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgTableList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgTableList.BackgroundColor = System.Drawing.Color.Beige
        Me.dgTableList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgTableList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.DarkSeaGreen
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTableList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgTableList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTableList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Table})
        Me.dgTableList.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Beige
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTableList.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgTableList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgTableList.EnableHeadersVisualStyles = False
        Me.dgTableList.Location = New System.Drawing.Point(15, 62)
        Me.dgTableList.MultiSelect = False
        Me.dgTableList.Name = "dgTableList"
        Me.dgTableList.ReadOnly = True
        Me.dgTableList.RowHeadersVisible = False
        Me.dgTableList.RowHeadersWidth = 5
        Me.dgTableList.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.dgTableList.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgTableList.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTableList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTableList.Size = New System.Drawing.Size(120, 384)
        Me.dgTableList.TabIndex = 45
        '
        'Table
        '
        Me.Table.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(1)
        Me.Table.DefaultCellStyle = DataGridViewCellStyle5
        Me.Table.HeaderText = "Table"
        Me.Table.Name = "Table"
        Me.Table.ReadOnly = True
        Me.Table.ToolTipText = "Click Here to Sort Columns"
        '
        'lblColumns
        '
        Me.lblColumns.AutoSize = True
        Me.lblColumns.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumns.ForeColor = System.Drawing.Color.Navy
        Me.lblColumns.Location = New System.Drawing.Point(138, 42)
        Me.lblColumns.Name = "lblColumns"
        Me.lblColumns.Size = New System.Drawing.Size(69, 17)
        Me.lblColumns.TabIndex = 51
        Me.lblColumns.Text = "Columns"
        '
        'lblCount
        '
        Me.lblCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.Navy
        Me.lblCount.Location = New System.Drawing.Point(610, 42)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(163, 17)
        Me.lblCount.TabIndex = 52
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTables
        '
        Me.lblTables.AutoSize = True
        Me.lblTables.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTables.ForeColor = System.Drawing.Color.Navy
        Me.lblTables.Location = New System.Drawing.Point(12, 42)
        Me.lblTables.Name = "lblTables"
        Me.lblTables.Size = New System.Drawing.Size(57, 17)
        Me.lblTables.TabIndex = 53
        Me.lblTables.Text = "Tables"
        '
        'msgSavingChanges
        '
        Me.msgSavingChanges.AutoSize = True
        Me.msgSavingChanges.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.msgSavingChanges.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.msgSavingChanges.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msgSavingChanges.ForeColor = System.Drawing.Color.Yellow
        Me.msgSavingChanges.Location = New System.Drawing.Point(141, 63)
        Me.msgSavingChanges.Name = "msgSavingChanges"
        Me.msgSavingChanges.Size = New System.Drawing.Size(383, 27)
        Me.msgSavingChanges.TabIndex = 54
        Me.msgSavingChanges.Text = "Saving to Database.  Please Wait . . . ."
        Me.msgSavingChanges.Visible = False
        '
        'lblFileName
        '
        Me.lblFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFileName.Location = New System.Drawing.Point(141, 449)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(632, 25)
        Me.lblFileName.TabIndex = 55
        '
        'lnkPrivedor
        '
        Me.lnkPrivedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkPrivedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPrivedor.Location = New System.Drawing.Point(17, 449)
        Me.lnkPrivedor.Name = "lnkPrivedor"
        Me.lnkPrivedor.Size = New System.Drawing.Size(118, 20)
        Me.lnkPrivedor.TabIndex = 56
        Me.lnkPrivedor.TabStop = True
        Me.lnkPrivedor.Text = "www.samplesoft.example"
        '
        'butAddRow
        '
        Me.butAddRow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddRow.Image = CType(resources.GetObject("butAddRow.Image"), System.Drawing.Image)
        Me.butAddRow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butAddRow.Location = New System.Drawing.Point(779, 62)
        Me.butAddRow.Name = "butAddRow"
        Me.butAddRow.Size = New System.Drawing.Size(122, 32)
        Me.butAddRow.TabIndex = 50
        Me.butAddRow.Text = "Add Row"
        Me.butAddRow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butAddRow.UseVisualStyleBackColor = True
        '
        'butRemoveRow
        '
        Me.butRemoveRow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butRemoveRow.Image = CType(resources.GetObject("butRemoveRow.Image"), System.Drawing.Image)
        Me.butRemoveRow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butRemoveRow.Location = New System.Drawing.Point(779, 100)
        Me.butRemoveRow.Name = "butRemoveRow"
        Me.butRemoveRow.Size = New System.Drawing.Size(122, 32)
        Me.butRemoveRow.TabIndex = 47
        Me.butRemoveRow.Text = "Remove Row"
        Me.butRemoveRow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butRemoveRow.UseVisualStyleBackColor = True
        '
        'butSaveData
        '
        Me.butSaveData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSaveData.Enabled = False
        Me.butSaveData.Image = CType(resources.GetObject("butSaveData.Image"), System.Drawing.Image)
        Me.butSaveData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butSaveData.Location = New System.Drawing.Point(779, 138)
        Me.butSaveData.Name = "butSaveData"
        Me.butSaveData.Size = New System.Drawing.Size(122, 32)
        Me.butSaveData.TabIndex = 39
        Me.butSaveData.Text = "Save"
        Me.butSaveData.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butSaveData.UseVisualStyleBackColor = True
        '
        'GettingStartedToolStripMenuItem
        '
        Me.GettingStartedToolStripMenuItem.Image = My.Resources.Resources.Check
        Me.GettingStartedToolStripMenuItem.Name = "GettingStartedToolStripMenuItem"
        Me.GettingStartedToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.GettingStartedToolStripMenuItem.Text = "Getting Started"
        '
        'frmEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(907, 473)
        Me.Controls.Add(Me.lnkPrivedor)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.msgSavingChanges)
        Me.Controls.Add(Me.lblTables)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.lblColumns)
        Me.Controls.Add(Me.butAddRow)
        Me.Controls.Add(Me.butRemoveRow)
        Me.Controls.Add(Me.dgTableList)
        Me.Controls.Add(Me.butSaveData)
        Me.Controls.Add(Me.oMenuEdit)
        Me.Controls.Add(Me.dgXMLData)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.oMenuEdit
        Me.Name = "frmEdit"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XML Database Editor"
        Me.oMenuEdit.ResumeLayout(False)
        Me.oMenuEdit.PerformLayout()
        CType(Me.dgXMLData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgTableList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
