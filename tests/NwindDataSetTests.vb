''' <summary>
''' These xUnit tests check the typed car data set: its columns and limits, null marking, row
''' events, clones and copies, exported schemas, and round trips through XML and both serializers.
''' Each test builds a fresh two-car set with TwoCars, so no state is shared between tests. Most
''' tests end by handing the resulting Cars table to AssertTwoCars, which checks that both cars
''' survived with their order and values intact. BinaryRoundTrip serializes any object graph into
''' memory and deserializes it again.
''' </summary>
Public Class NwindDataSetTests

    ''' <summary>
    ''' Adds one car through the argument-list overload of AddCarsRow and the other through
    ''' NewCarsRow, filled by property and then passed to AddCarsRow, so each later test covers both
    ''' ways of adding a row.
    ''' </summary>
    Private Shared Function TwoCars() As NwindDataSet
        Dim ds As New NwindDataSet()
        ds.Cars.AddCarsRow(1, "red.bmp", 12.5D, #1/2/2003#, True)
        Dim car As NwindDataSet.CarsRow = ds.Cars.NewCarsRow()
        car.Id = 2
        car.Picture_Name = "blue.jpg"
        car.KBytes = 3D
        car._Date = #4/5/2006#
        car.BMP = False
        ds.Cars.AddCarsRow(car)
        Return ds
    End Function

    ''' <summary>
    ''' Rows are compared by index, so any round trip that reorders the cars fails here as well as
    ''' one that loses or alters a value.
    ''' </summary>
    Private Shared Sub AssertTwoCars(cars As NwindDataSet.CarsDataTable)
        Assert.Equal(2, cars.Count)
        Assert.Equal({1, 2}, {cars(0).Id, cars(1).Id})
        Assert.Equal({"red.bmp", "blue.jpg"}, {cars(0).Picture_Name, cars(1).Picture_Name})
        Assert.Equal({12.5D, 3D}, {cars(0).KBytes, cars(1).KBytes})
        Assert.Equal({#1/2/2003#, #4/5/2006#}, {cars(0)._Date, cars(1)._Date})
        Assert.Equal({True, False}, {cars(0).BMP, cars(1).BMP})
    End Sub

    Private Shared Function BinaryRoundTrip(graph As Object) As Object
        Dim formatter As New BinaryFormatter()
        Dim stream As New MemoryStream()
        formatter.Serialize(stream, graph)
        ' Serialize leaves the stream positioned at its end, so without this rewind Deserialize
        ' would start reading past the data.
        stream.Position = 0
        Return formatter.Deserialize(stream)
    End Function

    <Fact>
    Public Sub TypedCarsTableTakesAndGivesBackCars()
        Dim ds = TwoCars()
        Assert.Equal("NwindDataSet", ds.DataSetName)
        Assert.Equal("http://tempuri.org/NwindDataSet.xsd", ds.Namespace)
        Assert.Same(ds.Tables("Cars"), ds.Cars)
        Dim columns = {ds.Cars.IdColumn, ds.Cars.Picture_NameColumn, ds.Cars.KBytesColumn, ds.Cars.DateColumn, ds.Cars.BMPColumn}
        ' Comparing the two sequences checks the column order as well as which columns exist: Id,
        ' Picture Name, KBytes, Date, BMP.
        Assert.Equal(ds.Cars.Columns.Cast(Of DataColumn)(), columns)
        ' Column names differ from property names: "Picture Name" is read through Picture_Name and
        ' "Date" through _Date.
        Assert.Equal({"Id", "Picture Name", "KBytes", "Date", "BMP"}, columns.Select(Function(c) c.ColumnName))
        Assert.Equal({GetType(Integer), GetType(String), GetType(Decimal), GetType(Date), GetType(Boolean)}, columns.Select(Function(c) c.DataType))
        AssertTwoCars(ds.Cars)
        Dim ids As New List(Of Integer)
        For Each car As NwindDataSet.CarsRow In ds.Cars
            ids.Add(car.Id)
        Next
        Assert.Equal({1, 2}, ids)
        ' A 51-character name is refused, so this test expects Picture Name to hold at most 50
        ' characters.
        Assert.Throws(Of ArgumentException)(Sub() ds.Cars(0).Picture_Name = New String("x"c, 51))
    End Sub

    <Fact>
    Public Sub EmptyColumnsAreMarkedAndRefusedByTheirProperties()
        Dim car = TwoCars().Cars(0)
        Dim names = {"Id", "Picture Name", "KBytes", "Date", "BMP"}
        Dim setNull As Action() = {AddressOf car.SetIdNull, AddressOf car.SetPicture_NameNull, AddressOf car.SetKBytesNull, AddressOf car.Set_DateNull, AddressOf car.SetBMPNull}
        Dim isNull As Func(Of Boolean)() = {AddressOf car.IsIdNull, AddressOf car.IsPicture_NameNull, AddressOf car.IsKBytesNull, AddressOf car.Is_DateNull, AddressOf car.IsBMPNull}
        Dim read As Func(Of Object)() = {Function() car.Id, Function() car.Picture_Name, Function() car.KBytes, Function() car._Date, Function() car.BMP}
        ' Nulls accumulate because no column is reset; for example, at i = 2 the columns Id,
        ' Picture Name and KBytes are null, so j = 0 to 2 report True and j = 3 and 4 report
        ' False.
        For i = 0 To 4
            setNull(i)()
            For j = 0 To 4
                Assert.Equal(j <= i, car.IsNull(j))
                Assert.Equal(j <= i, isNull(j)())
            Next
            ' The message names the column, not the property, for example 'Picture Name' rather
            ' than Picture_Name.
            Dim ex = Assert.Throws(Of StrongTypingException)(read(i))
            Assert.Equal("The value for column '" & names(i) & "' in table 'Cars' is DBNull.", ex.Message)
        Next
    End Sub

    <Fact>
    Public Sub RowEventsCarryTheTypedRowAndRemoveTakesItOut()
        Dim cars = TwoCars().Cars
        Dim car As NwindDataSet.CarsRow = Nothing
        Dim seen As New List(Of String)
        AddHandler cars.CarsRowChanging, Sub(s, e) seen.Add("Changing " & e.Action.ToString() & " " & (e.Row Is car).ToString())
        AddHandler cars.CarsRowChanged, Sub(s, e) seen.Add("Changed " & e.Action.ToString() & " " & (e.Row Is car).ToString())
        AddHandler cars.CarsRowDeleting, Sub(s, e) seen.Add("Deleting " & e.Action.ToString() & " " & (e.Row Is car).ToString())
        AddHandler cars.CarsRowDeleted, Sub(s, e) seen.Add("Deleted " & e.Action.ToString() & " " & (e.Row Is car).ToString())
        car = cars(1)
        car.KBytes = 4D
        cars.RemoveCarsRow(car)
        ' The expected list fixes the order Changing, Changed, Deleting, Deleted, and shows that
        ' each event carries the same typed row object that was edited and removed.
        Assert.Equal({"Changing Change True", "Changed Change True", "Deleting Delete True", "Deleted Delete True"}, seen)
        Assert.Equal(1, cars.Count)
        Assert.Equal(1, cars(0).Id)
    End Sub

    <Fact>
    Public Sub ClonesAndCopiesKeepTheTypedShape()
        Dim ds = TwoCars()
        ds.SchemaSerializationMode = SchemaSerializationMode.ExcludeSchema
        Dim clone = Assert.IsType(Of NwindDataSet)(ds.Clone())
        Assert.Equal(0, clone.Cars.Count)
        Assert.Same(clone.Tables("Cars"), clone.Cars)
        Assert.Equal(clone.Cars.Columns.Cast(Of DataColumn)(), {clone.Cars.IdColumn, clone.Cars.Picture_NameColumn, clone.Cars.KBytesColumn, clone.Cars.DateColumn, clone.Cars.BMPColumn})
        Assert.Equal(SchemaSerializationMode.ExcludeSchema, clone.SchemaSerializationMode)
        AssertTwoCars(Assert.IsType(Of NwindDataSet)(ds.Copy()).Cars)
        Dim table = Assert.IsType(Of NwindDataSet.CarsDataTable)(ds.Cars.Clone())
        Assert.Equal(table.Columns.Cast(Of DataColumn)(), {table.IdColumn, table.Picture_NameColumn, table.KBytesColumn, table.DateColumn, table.BMPColumn})
        ds.Tables.Remove("Cars")
        ' Once the table leaves the Tables collection, the Cars property returns Nothing.
        Assert.Null(ds.Cars)
    End Sub

    <Fact>
    Public Sub XmlFileWithItsSchemaReadsBackTheCars()
        ' GetTempFileName creates the file, and the Finally block deletes it even when an
        ' assertion fails.
        Dim file = Path.GetTempFileName()
        Try
            TwoCars().WriteXml(file, XmlWriteMode.WriteSchema)
            Dim ds As New NwindDataSet()
            ds.ReadXml(file)
            AssertTwoCars(ds.Cars)
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    ''' <summary>
    ''' Running under both modes shows the rows come back whether or not the schema travels with
    ''' them.
    ''' </summary>
    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub XmlSerializerRoundTripKeepsTheCars(mode As SchemaSerializationMode)
        Dim ds = TwoCars()
        ds.SchemaSerializationMode = mode
        Dim serializer As New XmlSerializer(GetType(NwindDataSet))
        Dim text As New StringWriter()
        serializer.Serialize(text, ds)
        AssertTwoCars(CType(serializer.Deserialize(New StringReader(text.ToString())), NwindDataSet).Cars)
    End Sub

    <Fact>
    Public Sub TypedSchemasAddTheDataSetSchemaOnce()
        Dim exports As Func(Of XmlSchemaSet, XmlSchemaComplexType)() = {AddressOf NwindDataSet.GetTypedDataSetSchema, AddressOf NwindDataSet.CarsDataTable.GetTypedTableSchema}
        For Each export In exports
            Dim xs As New XmlSchemaSet()
            export(xs)
            export(xs)
            ' Each export is called twice on the same set, yet the set holds one schema, so a
            ' repeated export adds no duplicate.
            Assert.Equal(1, xs.Count)
            Assert.True(xs.Contains("http://tempuri.org/NwindDataSet.xsd"))
        Next
        Dim tableType = NwindDataSet.CarsDataTable.GetTypedTableSchema(New XmlSchemaSet())
        Assert.Contains(tableType.Attributes.Cast(Of XmlSchemaAttribute)(), Function(a) a.Name = "tableTypeName" AndAlso a.FixedValue = "CarsDataTable")
    End Sub

    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub BinaryFormatterRoundTripKeepsTheCars(mode As SchemaSerializationMode)
        Dim ds = TwoCars()
        ds.SchemaSerializationMode = mode
        AssertTwoCars(CType(BinaryRoundTrip(ds), NwindDataSet).Cars)
    End Sub

    <Fact>
    Public Sub BinaryFormatterRoundTripOfTheTableAloneKeepsTheCars()
        ' The table is serialized without its data set and must still come back as the typed
        ' CarsDataTable.
        AssertTwoCars(CType(BinaryRoundTrip(TwoCars().Cars), NwindDataSet.CarsDataTable))
    End Sub
End Class
