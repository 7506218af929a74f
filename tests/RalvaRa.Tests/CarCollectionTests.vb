Imports System.IO
Imports RalvaRa
Imports RalvaRa.BL
Imports Xunit

Public Class CarCollectionTests
    ''' <summary>
    ''' Each line holds Make, Model, Year, Color, VIN, Miles, Body, Transmission, Proposed, Actual,
    ''' Cost, an empty ImagePath, Description and a trailing comma. The text also ends in vbLf, so
    ''' splitting it on vbLf leaves an empty fourth entry.
    ''' </summary>
    Friend Const Stock As String =
        "Ford,Focus,2005,Silver,VIN1,98000,Sedan,Automatic,5200,4500,3100,,One owner," & vbLf &
        "Toyota,Tacoma,2010,Red,VIN2,121500,Truck,Manual,14500,13900,10200,,Tow package," & vbLf &
        "Honda,CR-V,2012,Blue,VIN3,87300,Crossover,Automatic,11900,11250,8700,,Clean title," & vbLf

    Friend Shared Function StockFile(Optional text As String = Stock) As String
        ' Each call writes a new temp file. FrmMainTests builds its own file names by adding
        ' suffixes to this path, so its cleanup pattern can find them.
        Dim path As String = System.IO.Path.GetTempFileName()
        File.WriteAllText(path, text)
        Return path
    End Function

    Private Shared Sub AddCar(cars As CarCollection, vin As String, miles As String)
        ' Every field is fixed except the VIN and Miles. Update adds the car when the VIN is new
        ' and replaces it when the VIN is already held.
        cars.Update("Kia", "Rio", "2015", "White", vin, miles, "Hatchback", "Manual",
                    "7000", "6500", "5000", "rio.jpg", "Spare key")
    End Sub

    <Fact>
    Public Sub SaveThenGetCarsKeepsEveryField()
        Dim cars As New CarCollection
        AddCar(cars, "VIN9", "43000")
        ' Starts from an empty file, so Save alone decides what the file contains.
        Dim path As String = StockFile("")
        cars.Save(path)

        ' Save puts a comma after the Description too. TrimEnd drops only the line break at the
        ' end.
        Assert.Equal("Kia,Rio,2015,White,VIN9,43000,Hatchback,Manual,7000,6500,5000,rio.jpg,Spare key,",
                     File.ReadAllText(path).TrimEnd())
        Dim car As Car = Assert.Single(New DAL().GetCars(path))
        Assert.Equal({"Kia", "Rio", "2015", "White", "VIN9", "Hatchback", "Manual", "rio.jpg", "Spare key"},
                     {car.Make, car.Model, car.Year, car.Color, car.VIN, car.Body, car.Transmission, car.ImagePath, car.Description})
        ' Miles goes through CDec so that all four values compare as Decimal.
        Assert.Equal({43000D, 7000D, 6500D, 5000D}, {CDec(car.Miles), car.Proposed, car.Actual, car.Cost})

        ' A field with a comma, a quote or a line break is written in quotes and read back whole
        Dim description As String = "Spare key, ""as is""" & vbCrLf & "No rust"
        ' The VIN is unchanged, so this replaces the car in place, and Assert.Single still holds
        ' after the save.
        cars.Update("Kia", "Rio, LX", "2015", "White", "VIN9", "43000", "Hatchback", "Manual", "7000", "6500", "5000", "rio.jpg", description)
        cars.Save(path)
        car = Assert.Single(New DAL().GetCars(path))
        Assert.Equal({"Rio, LX", "rio.jpg", description}, {car.Model, car.ImagePath, car.Description})
    End Sub

    <Fact>
    Public Sub LoadReplacesSkipsBlankLinesAndRefusesAMalformedLine()
        Dim cars As New CarCollection
        cars.Load(StockFile())
        ' Loading a second time replaces the cars instead of adding to them, so the count stays at
        ' 3 and not 6.
        cars.Load(StockFile())
        Assert.Equal(3, cars.Count)

        Dim lines() As String = Stock.Split({vbLf}, StringSplitOptions.None)
        ' The empty middle line is skipped, so VIN3 moves up to index 1.
        cars.Load(StockFile(lines(0) & vbLf & vbLf & lines(2)))
        Assert.Equal({"VIN1", "VIN3"}, {cars.GetCar(0).VIN, cars.GetCar(1).VIN})
        ' A line with only three fields makes the whole load fail, even though the lines around it
        ' are valid.
        Assert.Throws(Of FileLoadException)(Sub() cars.Load(StockFile(lines(0) & vbLf & "Ford,Focus,2005" & vbLf & lines(2))))

        ' A missing file is reported with the same exception type as a malformed line.
        Assert.Throws(Of FileLoadException)(Sub() cars.Load(System.IO.Path.Combine(System.IO.Path.GetTempPath(), "no-such-stock.csv")))
    End Sub

    <Fact>
    Public Sub UpdateUpsertsAndDeleteRemovesByVIN()
        Dim cars As New CarCollection
        cars.Load(StockFile())
        Dim changes As Integer = 0
        ' Counts every raise of Changed, to show which calls raise it.
        AddHandler cars.Changed, Sub() changes += 1

        AddCar(cars, "VIN9", "43000")
        Assert.Equal(4, cars.Count)
        ' A new VIN is appended at the end, which is index 3 after the three stock cars.
        Assert.Equal(3, cars.Search("VIN9"))
        ' VIN2 already exists, so its car is replaced at index 1 and the count does not change.
        AddCar(cars, "VIN2", "1")
        Assert.Equal(4, cars.Count)
        Assert.Equal("Kia", cars.GetCar(1).Make)

        cars.Delete("VIN1")
        Assert.Equal(-1, cars.Search("VIN1"))
        ' Deleting VIN1 at index 0 shifts VIN2 down from 1 to 0.
        Assert.Equal(0, cars.Search("VIN2"))
        ' One add, one replace and one delete give 3.
        Assert.Equal(3, changes)

        ' xUnit's Throws needs the exact type, so Delete of an unknown VIN must throw a plain
        ' Exception.
        Assert.Throws(Of Exception)(Sub() cars.Delete("VIN1"))
        ' "many" cannot be converted as Miles. The two checks after this show that a failed Update
        ' neither adds a car nor raises Changed.
        Assert.Throws(Of InvalidCastException)(Sub() AddCar(cars, "VIN8", "many"))
        Assert.Equal(3, cars.Count)
        Assert.Equal(3, changes)
    End Sub
End Class
