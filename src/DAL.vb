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
        ' The parser reads a quoted field, as SaveFile writes it, whole: commas, quotes and line breaks included
        Dim parser As New FileIO.TextFieldParser(reader)
        parser.SetDelimiters(",")
        parser.TrimWhiteSpace = False
        'Declared variables
        Dim line() As String
        Dim car As Car
        ' A record that cannot be read ends the load with an error, so no shortened list is returned.
        Try
            While Not parser.EndOfData
                ' Blank lines are skipped. Each record needs at least 13 fields in the order below.
                line = parser.ReadFields()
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
            Throw New FileLoadException("File Could Not Be Read", FilePath, ex)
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
                record.Append(CsvField(car.Make) + ",")
                record.Append(CsvField(car.Model) + ",")
                record.Append(CsvField(car.Year) + ",")
                record.Append(CsvField(car.Color) + ",")
                record.Append(CsvField(car.VIN) + ",")
                record.Append(CsvField(car.Miles) & ",")
                record.Append(CsvField(car.Body) + ",")
                record.Append(CsvField(car.Transmission) + ",")
                record.Append(CsvField(car.Proposed) & ",")
                record.Append(CsvField(car.Actual) & ",")
                record.Append(CsvField(car.Cost) & ",")
                record.Append(CsvField(car.ImagePath) + ",")
                ' Description also ends with a comma, so each saved line splits into 14 fields,
                ' and reading uses only the first 13.
                record.Append(CsvField(car.Description) + ",")
                writer.WriteLine(record.ToString)
            Next
            writer.Flush()
            writer.Close()
        End Using

        ' True is returned whenever writing completes; a failed write throws instead.
        Return True
    End Function

    ''' <summary>
    ''' Quotes a field that holds a comma, a quote or a line break, doubling its quotes, so it reads back whole
    ''' </summary>
    Private Function CsvField(ByVal value As String) As String
        If value IsNot Nothing AndAlso value.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            Return """" & value.Replace("""", """""") & """"
        End If
        Return value
    End Function
End Class
