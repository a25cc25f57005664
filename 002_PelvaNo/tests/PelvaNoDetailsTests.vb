''' <summary>
''' Exercises the PelvaNoDetails typed set through its typed calls. BuildDetails fills one set with
''' a single MapsTables row, two MapTable rows and their autoInstall, scriptInstall, FilesToInstall
''' and FileToInstall children. AssertDetails walks that same hierarchy back down through the typed
''' parent-to-child getters. Most facts build the set, then change, copy or serialize it, and hand
''' the result to AssertDetails, so any row added in BuildDetails needs a matching check there. The
''' other facts cover column defaults, key lookups, constraint enforcement, null cells, row events,
''' cascading delete, cloning and schema export.
''' </summary>
Public Class PelvaNoDetailsTests

    '''<summary>
    '''Two maps under one MapsTables row: the first with an autoInstall row, a scriptInstall row
    '''and two files to install, the second with one autoInstall row.
    '''</summary>
    Private Shared Function BuildDetails() As PelvaNoDetails
        Dim ds As New PelvaNoDetails()
        ' AddMapsTablesRow takes no values, so this parent row carries nothing but the link to the
        ' maps added under it.
        Dim maps As PelvaNoDetails.MapsTablesRow = ds.MapsTables.AddMapsTablesRow()
        Dim first As PelvaNoDetails.MapTableRow = ds.MapTable.AddMapTableRow("Greek maps", maps)
        ' AssertDetails reads back the second, third and seventh values as converterSpec,
        ' IsConverterSpecAFile and rightEncoding. The first two values form the key that
        ' FindBymappingNameconverterSpec searches in P3.
        ds.autoInstall.AddautoInstallRow("Greek<>UNICODE", "Greek.map", True, "Legacy_to_from_Unicode", "TableMap", "Greek", "UNICODE", "DontKnow", "abg", first)
        ' filename "greek.sh" is the key that FindByfilename looks up in P3. AssertDetails checks
        ' the second value as mappingName and the fifth as converterSpec.
        ds.scriptInstall.AddscriptInstallRow("greek.sh", "Greek script", "Script", "Legacy_to_Unicode", "greek.tbl", False, "xyz", first)
        ' One FilesToInstall grouping row under the first map; both file rows below hang from it
        ' rather than from the map directly.
        Dim files As PelvaNoDetails.FilesToInstallRow = ds.FilesToInstall.AddFilesToInstallRow(first)
        ds.FileToInstall.AddFileToInstallRow("Greek.map", files)
        ds.FileToInstall.AddFileToInstallRow("greek.tbl", files)
        Dim second As PelvaNoDetails.MapTableRow = ds.MapTable.AddMapTableRow("Hebrew maps", maps)
        ' The second map gets only this autoInstall row, and AssertDetails expects its script and
        ' file getters to come back empty.
        ds.autoInstall.AddautoInstallRow("Hebrew<>UNICODE", "Hebrew.map", False, "Legacy_to_from_Unicode", "TableMap", "", "", "DontKnow", "Test Data", second)
        Return ds
    End Function

    '''<summary>
    '''Checks through the typed calls that every row of BuildDetails stands under its parent.
    '''</summary>
    Private Shared Sub AssertDetails(ByVal ds As PelvaNoDetails)
        ' IsType checks the exact runtime type, which matters when the set comes from Copy,
        ' ReadXml or a deserializer rather than from BuildDetails.
        Assert.IsType(Of PelvaNoDetails)(ds)
        Dim maps As PelvaNoDetails.MapsTablesRow = Assert.Single(ds.MapsTables.Rows.Cast(Of PelvaNoDetails.MapsTablesRow)())
        Dim mapRows As PelvaNoDetails.MapTableRow() = maps.GetMapTableRows()
        ' The getter's order is not relied on, so descriptions are sorted before comparing.
        Assert.Equal(New String() {"Greek maps", "Hebrew maps"}, mapRows.Select(Function(m) m.description).OrderBy(Function(d) d))
        Dim first As PelvaNoDetails.MapTableRow = mapRows.Single(Function(m) m.description = "Greek maps")
        Dim auto As PelvaNoDetails.autoInstallRow = Assert.Single(first.GetautoInstallRows())
        Assert.Equal("Greek.map", auto.converterSpec)
        Assert.True(auto.IsConverterSpecAFile)
        Assert.Equal("UNICODE", auto.rightEncoding)
        Dim script As PelvaNoDetails.scriptInstallRow = Assert.Single(first.GetscriptInstallRows())
        Assert.Equal("Greek script", script.mappingName)
        Assert.Equal("greek.tbl", script.converterSpec)
        Dim files As PelvaNoDetails.FilesToInstallRow = Assert.Single(first.GetFilesToInstallRows())
        ' Ordinal ordering compares char codes, so "Greek.map" (G is 71) sorts before "greek.tbl"
        ' (g is 103) regardless of culture.
        Assert.Equal(New String() {"Greek.map", "greek.tbl"}, files.GetFileToInstallRows().Select(Function(f) f.filename).OrderBy(Function(n) n, StringComparer.Ordinal))
        Dim second As PelvaNoDetails.MapTableRow = mapRows.Single(Function(m) m.description = "Hebrew maps")
        Assert.Equal("Hebrew.map", Assert.Single(second.GetautoInstallRows()).converterSpec)
        ' Assert.Empty fails on Nothing, so this also requires the child getters to return an
        ' empty array when no row links to the parent.
        Assert.Empty(second.GetscriptInstallRows())
        Assert.Empty(second.GetFilesToInstallRows())
    End Sub

    <Fact>
    Public Sub P1_TypedCallsBuildAndWalkADetailsSet()
        Dim ds As PelvaNoDetails = BuildDetails()
        AssertDetails(ds)
        Assert.Equal(2, ds.MapTable.Count)
        ' Indexers follow insertion order: MapTable(1) is the Hebrew map and FileToInstall(1) is
        ' greek.tbl. Assert.Same checks that the parent getters hand back the very same row
        ' objects.
        Assert.Same(ds.MapsTables(0), ds.MapTable(1).MapsTablesRow)
        Assert.Same(ds.MapTable(0), ds.autoInstall(0).MapTableRow)
        Assert.Same(ds.MapTable(1), ds.autoInstall(1).MapTableRow)
        Assert.Same(ds.MapTable(0), ds.scriptInstall(0).MapTableRow)
        Assert.Same(ds.MapTable(0), ds.FilesToInstall(0).MapTableRow)
        Assert.Same(ds.FilesToInstall(0), ds.FileToInstall(1).FilesToInstallRow)
    End Sub

    <Fact>
    Public Sub P2_NewRowsHoldTheColumnDefaults()
        Dim ds As New PelvaNoDetails()
        ' NewautoInstallRow gives a row not yet added to the table, so these reads show only the
        ' column defaults.
        Dim auto As PelvaNoDetails.autoInstallRow = ds.autoInstall.NewautoInstallRow()
        Assert.False(auto.IsConverterSpecAFile)
        Assert.Equal("", auto.leftEncoding)
        Assert.Equal("", auto.rightEncoding)
        Assert.Equal("DontKnow", auto.processType)
        Assert.Equal("Test Data", auto.sampleData)
        Dim script As PelvaNoDetails.scriptInstallRow = ds.scriptInstall.NewscriptInstallRow()
        Assert.False(script.IsConverterSpecAFile)
        Assert.Equal("Test Data", script.sampleData)
    End Sub

    <Fact>
    Public Sub P3_FindByKeyAndTheKeysOnceConstraintsAreOn()
        Dim ds As PelvaNoDetails = BuildDetails()
        Assert.Same(ds.autoInstall(1), ds.autoInstall.FindBymappingNameconverterSpec("Hebrew<>UNICODE", "Hebrew.map"))
        ' Both key parts must match: the Hebrew mappingName paired with the Greek converterSpec
        ' finds nothing.
        Assert.Null(ds.autoInstall.FindBymappingNameconverterSpec("Hebrew<>UNICODE", "Greek.map"))
        Assert.Same(ds.scriptInstall(0), ds.scriptInstall.FindByfilename("greek.sh"))
        Assert.Null(ds.scriptInstall.FindByfilename("hebrew.sh"))

        ' The unique key is not checked while EnforceConstraints is False. The duplicate below
        ' copies the Greek key under the other map, so the key is table-wide, not per parent.
        Assert.False(ds.EnforceConstraints)
        ds.autoInstall.AddautoInstallRow("Greek<>UNICODE", "Greek.map", False, "Unicode_to_Unicode", "TableMap", "", "", "DontKnow", "", ds.MapTable(1))
        Assert.Equal(3, ds.autoInstall.Count)
        ' Switching enforcement on validates the rows already present and throws on the duplicate
        ' pair.
        Assert.Throws(Of ConstraintException)(Sub() ds.EnforceConstraints = True)
    End Sub

    <Fact>
    Public Sub P4_WriteXmlNestsTheRowsAndReadXmlGivesThemBack()
        Dim ds As PelvaNoDetails = BuildDetails()
        Dim text As New StringWriter()
        ds.WriteXml(text)
        Dim ns As XNamespace = ds.Namespace
        Dim root As XElement = XElement.Parse(text.ToString())
        ' Parent links travel only through element nesting; no text containing _Id may appear in
        ' the written XML.
        Assert.DoesNotContain("_Id", text.ToString())
        ' Rows nest as MapsTables, MapTable, then the child entries, with columns written as
        ' attributes. First() picks the Greek map because it was added first.
        Dim map As XElement = root.Element(ns + "MapsTables").Elements(ns + "MapTable").First()
        Assert.Equal("Greek maps", CStr(map.Attribute("description")))
        Assert.Equal("Greek<>UNICODE", CStr(map.Element(ns + "autoInstall").Attribute("mappingName")))
        Assert.Equal("greek.sh", CStr(map.Element(ns + "scriptInstall").Attribute("filename")))
        Assert.Equal(2, map.Element(ns + "FilesToInstall").Elements(ns + "FileToInstall").Count())

        Dim loaded As New PelvaNoDetails()
        ' A fresh set rebuilds every parent link from the nesting alone, which AssertDetails then
        ' confirms.
        loaded.ReadXml(New StringReader(text.ToString()))
        AssertDetails(loaded)
    End Sub

    <Fact>
    Public Sub P5_EmptyCellsAreReportedAndThrowNamingColumnAndTable()
        Dim ds As PelvaNoDetails = BuildDetails()
        Dim map As PelvaNoDetails.MapTableRow = ds.MapTable(0)
        Assert.False(map.IsdescriptionNull())
        map.SetdescriptionNull()
        Assert.True(map.IsdescriptionNull())
        ' Reading a null cell through the typed getter throws. Callers test IsdescriptionNull
        ' first, as Main in Program does.
        Dim ex As StrongTypingException = Assert.Throws(Of StrongTypingException)(Function() map.description)
        Assert.Contains("'description'", ex.Message)
        Assert.Contains("'MapTable'", ex.Message)

        Dim script As PelvaNoDetails.scriptInstallRow = ds.scriptInstall(0)
        ' The boolean column behaves the same way, and the message quotes both column and table.
        script.SetIsConverterSpecAFileNull()
        Assert.True(script.IsIsConverterSpecAFileNull())
        ex = Assert.Throws(Of StrongTypingException)(Function() script.IsConverterSpecAFile)
        Assert.Contains("'IsConverterSpecAFile' in table 'scriptInstall'", ex.Message)
    End Sub

    <Fact>
    Public Sub P6_TypedRowEventsHandTheRowAndAction()
        Dim ds As PelvaNoDetails = BuildDetails()
        Dim seen As New List(Of String)()
        AddHandler ds.MapTable.MapTableRowChanging, Sub(s, e) seen.Add("Changing " & e.Action.ToString() & " " & e.Row.description)
        AddHandler ds.MapTable.MapTableRowChanged, Sub(s, e) seen.Add("Changed " & e.Action.ToString() & " " & e.Row.description)
        AddHandler ds.MapTable.MapTableRowDeleting, Sub(s, e) seen.Add("Deleting " & e.Action.ToString() & " " & e.Row.description)
        ' The row was added and never accepted, so deleting it leaves it Detached. This handler
        ' therefore reads RowState rather than a column.
        AddHandler ds.MapTable.MapTableRowDeleted, Sub(s, e) seen.Add("Deleted " & e.Action.ToString() & " " & e.Row.RowState.ToString())
        Dim added As PelvaNoDetails.MapTableRow = ds.MapTable.AddMapTableRow("Thai maps", ds.MapsTables(0))
        added.description = "Lao maps"
        added.Delete()
        ' Each action raises its -ing event before its -ed event. The Change pair already sees the
        ' new value "Lao maps".
        Assert.Equal(New String() {
            "Changing Add Thai maps", "Changed Add Thai maps",
            "Changing Change Lao maps", "Changed Change Lao maps",
            "Deleting Delete Lao maps", "Deleted Delete Detached"}, seen)

        Dim typed As PelvaNoDetails.FileToInstallRow = Nothing
        ' The handler keeps e.Row so the assert can check it is the same typed object that was
        ' edited.
        AddHandler ds.FileToInstall.FileToInstallRowChanged, Sub(s, e) typed = e.Row
        ds.FileToInstall(0).filename = "Greek2.map"
        Assert.Same(ds.FileToInstall(0), typed)
    End Sub

    <Fact>
    Public Sub P7_DeletingAMapRemovesItsEntriesAndFiles()
        Dim ds As PelvaNoDetails = BuildDetails()
        ' Deleting the Greek map cascades through the relations: its autoInstall, scriptInstall
        ' and FilesToInstall rows go, and so do both FileToInstall rows under that FilesToInstall
        ' row.
        ds.MapTable(0).Delete()
        Assert.Equal(1, ds.MapTable.Count)
        Assert.Equal("Hebrew.map", Assert.Single(ds.autoInstall.Rows.Cast(Of PelvaNoDetails.autoInstallRow)()).converterSpec)
        Assert.Equal(0, ds.scriptInstall.Count)
        Assert.Equal(0, ds.FilesToInstall.Count)
        Assert.Equal(0, ds.FileToInstall.Count)
    End Sub

    <Fact>
    Public Sub P8_CloneIsTypedAndCopyKeepsRowsAndLinks()
        Dim source As PelvaNoDetails = BuildDetails()
        source.SchemaSerializationMode = SchemaSerializationMode.ExcludeSchema
        ' Clone carries the schema and the ExcludeSchema setting but no rows, hence a MapTable
        ' count of 0.
        Dim clone As PelvaNoDetails = Assert.IsType(Of PelvaNoDetails)(source.Clone())
        Assert.Equal(SchemaSerializationMode.ExcludeSchema, clone.SchemaSerializationMode)
        Assert.Equal(0, clone.MapTable.Count)
        ' The clone's relations still work: a chain built there can be walked from MapsTables down
        ' to the file name.
        Dim map As PelvaNoDetails.MapTableRow = clone.MapTable.AddMapTableRow("Cloned", clone.MapsTables.AddMapsTablesRow())
        clone.FileToInstall.AddFileToInstallRow("a.map", clone.FilesToInstall.AddFilesToInstallRow(map))
        Assert.Equal("a.map", clone.MapsTables(0).GetMapTableRows()(0).GetFilesToInstallRows()(0).GetFileToInstallRows()(0).filename)

        ' Copy, unlike Clone, brings the rows and links with it.
        AssertDetails(Assert.IsType(Of PelvaNoDetails)(source.Copy()))
    End Sub

    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub P9_BinaryFormatterRoundTripGivesATypedSet(ByVal mode As SchemaSerializationMode)
        Dim ds As PelvaNoDetails = BuildDetails()
        ' Both modes are run, because with ExcludeSchema the stream holds no schema and the typed
        ' set must rebuild its own tables.
        ds.SchemaSerializationMode = mode
        Dim stream As New MemoryStream()
        Dim formatter As New BinaryFormatter()
        formatter.Serialize(stream, ds)
        stream.Position = 0
        Dim loaded As PelvaNoDetails = CType(formatter.Deserialize(stream), PelvaNoDetails)
        AssertDetails(loaded)
        ' Checks that the typed table properties point at the deserialized tables, not just that
        ' the rows came back.
        Assert.NotNull(loaded.FileToInstall)
    End Sub

    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub P10_XmlSerializerRoundTripGivesATypedSet(ByVal mode As SchemaSerializationMode)
        Dim ds As PelvaNoDetails = BuildDetails()
        ds.SchemaSerializationMode = mode
        Dim serializer As New XmlSerializer(GetType(PelvaNoDetails))
        Dim text As New StringWriter()
        serializer.Serialize(text, ds)
        ' The XmlSerializer path is held to the same checks as the binary one, in both schema
        ' modes.
        Dim loaded As PelvaNoDetails = CType(serializer.Deserialize(New StringReader(text.ToString())), PelvaNoDetails)
        AssertDetails(loaded)
        Assert.NotNull(loaded.FileToInstall)
    End Sub

    <Fact>
    Public Sub P11_TypedSchemasForWebServiceExport()
        Dim ns As String = New PelvaNoDetails().Namespace
        Dim xs As New XmlSchemaSet()
        ' The set's schema is added to xs under its namespace, and the returned type is a sequence
        ' holding one xs:any for that namespace.
        Dim setType As XmlSchemaComplexType = PelvaNoDetails.GetTypedDataSetSchema(xs)
        Assert.True(xs.Contains(ns))
        Dim any1 As XmlSchemaAny = Assert.IsType(Of XmlSchemaAny)(Assert.Single(CType(setType.Particle, XmlSchemaSequence).Items.Cast(Of XmlSchemaObject)()))
        Assert.Equal(ns, any1.Namespace)

        Dim tableType As XmlSchemaComplexType = PelvaNoDetails.scriptInstallDataTable.GetTypedTableSchema(New XmlSchemaSet())
        ' The table type carries fixed attributes naming the table's type and the set's namespace.
        Dim fixedValues As Dictionary(Of String, String) = tableType.Attributes.Cast(Of XmlSchemaAttribute)().ToDictionary(Function(a) a.Name, Function(a) a.FixedValue)
        Assert.Equal("scriptInstallDataTable", fixedValues("tableTypeName"))
        Assert.Equal(ns, fixedValues("namespace"))
    End Sub

    <Fact>
    Public Sub P12_RemovedTableGivesNothing()
        Dim ds As New PelvaNoDetails()
        ' A table that still takes part in a relation or constraint cannot be removed. Both the
        ' relation and the child's foreign-key constraint, each named
        ' FilesToInstall_FileToInstall, must go first.
        ds.Relations.Remove("FilesToInstall_FileToInstall")
        Assert.NotNull(ds.FileToInstall)
        ds.FileToInstall.Constraints.Remove("FilesToInstall_FileToInstall")
        ds.Tables.Remove("FileToInstall")
        ' Once the table is removed, the typed property gives Nothing while the parent table's
        ' property still works.
        Assert.Null(ds.FileToInstall)
        Assert.NotNull(ds.FilesToInstall)
    End Sub
End Class
