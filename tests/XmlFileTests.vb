Imports System.IO
Imports EasyXMLEditorPro

''' <summary>The rules of xmlFile, ByFile and Common that the jobs rest on.</summary>
Public Class XmlFileTests
    <Fact>
    Public Sub LoadFindsTheSchemaKindAndReadsTheColumnTypesFromIt()
        ' One xmlFile serves all three loads, so each load must set bIncludeSchema and the schema
        ' kind again rather than keep the last ones.
        Dim oFile As New xmlFile

        Assert.True(oFile.LoadXMLFile(Sample("shop.xml")))
        ' tSchemaType is shared state that the load sets; the XSD kind also gives typed columns
        ' such as DateTime.
        Assert.Equal(XMLSchemaType.XSD, CType(tSchemaType, XMLSchemaType))
        Assert.Equal(GetType(DateTime), oFile.dsXMLDatabase.Tables("Customers").Columns("Since").DataType)

        Assert.True(oFile.LoadXMLFile(Sample("library.xml")))
        Assert.Equal(XMLSchemaType.Inline, CType(tSchemaType, XMLSchemaType))
        Assert.True(oFile.bIncludeSchema)

        Assert.True(oFile.LoadXMLFile(Sample("plain.xml")))
        Assert.Equal(XMLSchemaType.None, CType(tSchemaType, XMLSchemaType))
        Assert.False(oFile.bIncludeSchema)
        ' A table from the previous load must not carry over into a file without it.
        Assert.Null(oFile.dsXMLDatabase.Tables("Books"))
    End Sub

    <Fact>
    Public Sub AFileThatIsNotXmlDoesNotLoad()
        Dim sPath As String = Sample("plain.xml")
        File.WriteAllText(sPath, "this is not xml")

        Assert.False(New xmlFile().LoadXMLFile(sPath))
    End Sub

    <Fact>
    Public Sub SaveSchemaToXsdWritesItBesideTheFileAndSaveStopsEmbeddingIt()
        Dim sPath As String = Sample("library.xml")
        Dim oFile As New xmlFile
        oFile.LoadXMLFile(sPath)

        ' Order matters: the schema goes to an .xsd first, then Save writes the data without it,
        ' and reading back still types Born as Int32.
        oFile.SaveSchemaToXSD()
        oFile.Save()

        Assert.True(File.Exists(Path.ChangeExtension(sPath, ".xsd")))
        Assert.DoesNotContain("xs:schema", File.ReadAllText(sPath))
        Assert.Equal(GetType(Int32), ReadBack(sPath).Tables("Authors").Columns("Born").DataType)
    End Sub

    <Fact>
    Public Sub CreateUniqueIDIsTheYearsLastDigitThenDayMonthHourMinuteSecond()
        Dim dBefore As Date = Now
        Dim sID As String = Common.CreateUniqueID()
        Dim dAfter As Date = Now

        ' Now is read on both sides, so a second ticking over between the calls still passes; the
        ' ID is one year digit plus ddMMHHmmss, eleven characters.
        Assert.Contains(sID, {dBefore, dAfter}.Select(Function(d) (d.Year Mod 10) & d.ToString("ddMMHHmmss")))
    End Sub

    <Fact>
    Public Sub GetAllFilesListsTopLevelFilesOnlyAndAMissingFolderThrows()
        Dim sDir As String = Path.GetDirectoryName(Sample("shop.xml"))
        Directory.CreateDirectory(Path.Combine(sDir, "sub"))
        File.WriteAllText(Path.Combine(sDir, "sub", "inner.xml"), "<a/>")

        ' The file inside sub must not appear, and a missing folder throws rather than giving an
        ' empty list.
        Dim oFiles As String() = New ByFile().GetAllFiles(sDir)

        Assert.Equal(4, oFiles.Length)
        Assert.DoesNotContain(oFiles, Function(s) s.EndsWith("inner.xml"))
        Assert.Throws(Of DirectoryNotFoundException)(Function() New ByFile().GetAllFiles(Path.Combine(sDir, "missing")))
    End Sub

    <Fact>
    Public Sub DeleteRemovesAFileAndAMissingOneIsNoError()
        Dim sPath As String = Sample("plain.xml")
        Dim oByFile As New ByFile

        oByFile.Delete(sPath)
        ' The second call finds no file and must not throw.
        oByFile.Delete(sPath)

        Assert.False(File.Exists(sPath))
    End Sub
End Class
