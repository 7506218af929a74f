Imports System.IO
Public Class DAL
    Public Function GetCars(ByVal FilePath As String) As List(Of Car)
        'Open file if it does not exist throw an error
        If (Not File.Exists(FilePath)) Then
            Throw New FileLoadException("File Does Not Exist")
        End If
        'Make car list
        Dim CarList As New List(Of Car)
        'Declare a StreamReader
        Dim reader As New StreamReader(FilePath)
        'Declared variables
        Dim line() As String
        Dim car As Car
        Dim readDatafromFile As String
        ' Any error while reading ends the loop, and the cars added so far are still returned.
        Try
            While reader.Peek <> -1
                'It reads the line and enters it as a string into the record variable.
                readDatafromFile = reader.ReadLine
                ' Each line needs at least 13 comma-separated fields in the order below; a comma
                ' inside a field shifts every later field.
                line = readDatafromFile.Split(",")
                car = New Car
                car.Make = line(0)
                car.Model = line(1)
                car.Year = line(2)
                car.Color = line(3)
                car.VIN = line(4)
                car.Miles = line(5)
                car.Body = line(6)
                car.Transmission = line(7)
                car.Proposed = line(8)
                car.Actual = line(9)
                car.Cost = line(10)
                car.ImagePath = line(11)
                car.Description = line(12)
                CarList.Add(car)
            End While
        Catch ex As Exception
            'It strikes the exception here.
        Finally
            reader.Close()
            reader.Dispose()
        End Try
        Return CarList
    End Function
    Public Function SaveFile(ByVal Path As String, ByVal Cars As BL.CarCollection) As Boolean
        ' Opening the writer replaces the whole file at Path.
        Using writer As New StreamWriter(Path)
            For Each car As Car In Cars
                Dim record As New Text.StringBuilder
                record.Append(car.Make + ",")
                record.Append(car.Model + ",")
                record.Append(car.Year + ",")
                record.Append(car.Color + ",")
                record.Append(car.VIN + ",")
                record.Append(car.Miles & ",")
                record.Append(car.Body + ",")
                record.Append(car.Transmission + ",")
                record.Append(car.Proposed & ",")
                record.Append(car.Actual & ",")
                record.Append(car.Cost & ",")
                record.Append(car.ImagePath + ",")
                ' Description also ends with a comma, so each saved line splits into 14 fields,
                ' and reading uses only the first 13.
                record.Append(car.Description + ",")
                writer.WriteLine(record.ToString)
            Next
            writer.Flush()
            writer.Close()
        End Using

        ' True is returned whenever writing completes; a failed write throws instead.
        Return True
    End Function
End Class
