Imports System.Xml
Imports System.IO
Imports System.ComponentModel

Public Class xmlFile
    Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

#End Region

    Public dsXMLDatabase As New DataSet 'The XML Database
    Public sXMLFile As String 'the filename of the database
    Public bIncludeSchema As Boolean = False 'only include xsd if necessary
    Public Sub Save()
        If bIncludeSchema Then
            dsXMLDatabase.WriteXml(sXMLFile, XmlWriteMode.WriteSchema)
        Else
            dsXMLDatabase.WriteXml(sXMLFile, XmlWriteMode.IgnoreSchema)
        End If
    End Sub
    Public Sub SaveSchemaToXSD()
        Dim sSchemaFile As String
        Try
            ' For example, "data.xml" becomes "data.xsd".
            sSchemaFile = System.IO.Path.ChangeExtension(sXMLFile, ".xsd")
            dsXMLDatabase.WriteXmlSchema(sSchemaFile)
            ' Once the schema is in its own file, Save stops embedding it.
            bIncludeSchema = False
        Catch ex As Exception

        End Try
    End Sub
    Public Function LoadXMLFile(ByVal sXMLPath As String) As Boolean
        Dim sSchemaPath As String = System.IO.Path.ChangeExtension(sXMLPath, ".xsd")
        ' Any failure below leaves the result False, but sXMLFile already points to the new path.
        LoadXMLFile = False
        sXMLFile = sXMLPath
        dsXMLDatabase = Nothing
        ' A fresh DataSet keeps the previous file's tables and schema from carrying over.
        dsXMLDatabase = New DataSet
        bIncludeSchema = False
        tSchemaType = XMLSchemaType.None
        Try
            dsXMLDatabase.Tables.Clear()
        Catch ex As Exception
        End Try
        Try
            If System.IO.File.Exists(sSchemaPath) = True Then
                dsXMLDatabase.ReadXmlSchema(sSchemaPath)
                dsXMLDatabase.GetXmlSchema()
                ' tSchemaType ends up None for no schema, Inline for an inline schema, or XSD for a
                ' separate .xsd file.
                tSchemaType = XMLSchemaType.XSD
            Else
                InlineSchemaTest(sXMLFile)
            End If
            ' The schema must be in place before ReadXml so the data is read with its column
            ' types. Without it, ReadXml builds the tables from the data or from a schema inside
            ' the file.
            dsXMLDatabase.ReadXml(sXMLFile)
            LoadXMLFile = True
        Catch ex As Exception

        End Try
    End Function
    Public Sub InlineSchemaTest(ByVal sxmlPath As String)
        Dim sReader As New IO.StreamReader(sxmlPath)
        Dim sLine As String
        bIncludeSchema = False
        Try
            Do
                sLine = sReader.ReadLine
                If Not sLine Is Nothing Then
                    ' This is a plain, case-insensitive text search that only recognises the "xs:"
                    ' prefix. A match sets tSchemaType to Inline and makes Save embed the schema again.
                    If InStr(sLine, "</xs:schema>", CompareMethod.Text) > 0 Then
                        bIncludeSchema = True
                        tSchemaType = XMLSchemaType.Inline
                        Exit Do
                    End If
                End If
            Loop Until sLine Is Nothing
            sReader.Close()
        Catch ex As Exception
            ' A read that fails still lets the file go.
            sReader.Close()
        End Try
    End Sub
End Class
