' Writes a few cars with their schema to the XML file named on the command line, reads it back and prints each car.
Module Program
    Sub Main(args As String())
        Dim cars As New NwindDataSet()
        cars.Cars.AddCarsRow(1, "red.bmp", 12.5D, #1/2/2003#, True)
        cars.Cars.AddCarsRow(2, "blue.jpg", 3D, #4/5/2006#, False)
        cars.WriteXml(args(0), XmlWriteMode.WriteSchema)

        Dim back As New NwindDataSet()
        back.ReadXml(args(0))
        For Each car As NwindDataSet.CarsRow In back.Cars
            Console.WriteLine($"{car.Id} {car.Picture_Name} {car.KBytes} KB {car._Date:yyyy-MM-dd} BMP={car.BMP}")
        Next
    End Sub
End Module
