' Holds the dealer's in-memory list of Car records, keyed by VIN. DAL.GetCars fills the list and
' DAL.SaveFile writes it back. Update inserts or replaces by VIN, and both Update and Delete raise
' Changed afterwards; Load does not. Delete, Update and Search all find cars through the private
' IndexOf scan.
Namespace BL
Public Class CarCollection
    Inherits CollectionBase
    Public Event Changed()

    Public Sub Load(ByVal FilePath As String)
        ' Clearing first means Load replaces the contents rather than appending, and no Changed
        ' event is raised here.
        List.Clear()
        Dim DAL As New DAL
        For Each Car As Car In DAL.GetCars(FilePath)
            List.Add(Car)
        Next
    End Sub

    ''' <summary>
    ''' Only Update calls this helper, for a VIN not yet in the list, and it raises no event itself.
    ''' Miles, Proposed, Actual and Cost arrive as text and are converted to the Car property types
    ''' on assignment, which throws for non-numeric text.
    ''' </summary>
    Private Sub Add(Make As String, Model As String, Year As String, Color As String, VIN As String, _
                    Miles As String, Body As String, Transmission As String, Proposed As String, _
                    Actual As String, Cost As String, ImagePath As String, Description As String)
        Dim Car As New Car
        Car.Make = Make
        Car.Model = Model
        Car.Year = Year
        Car.Color = Color
        Car.VIN = VIN
        Car.Miles = Miles
        Car.Body = Body
        Car.Transmission = Transmission
        Car.Proposed = Proposed
        Car.Actual = Actual
        Car.Cost = Cost
        Car.ImagePath = ImagePath
        Car.Description = Description

        List.Add(Car)

    End Sub

    Public Function Save(ByVal FileName As String) As Boolean
        Dim DAL As New DAL
        ' False when the file cannot be written, for example when it is locked or read-only
        Try
            Return DAL.SaveFile(FileName, Me)
        Catch ex As Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
            Return False
        End Try

    End Function

    Public Sub Delete(ByVal VIN As String)
        Dim Index As Integer = IndexOf(VIN)
        If Index = -1 Then
            Throw New Exception("The car could not be found.")
        Else
            List.RemoveAt(Index)
            RaiseEvent Changed()
        End If
    End Sub

    Public Sub Update(Make As String, Model As String, Year As String, Color As String, VIN As String, _
                      Miles As String, Body As String, Transmission As String, Proposed As String, _
                      Actual As String, Cost As String, ImagePath As String, Description As String)
        Dim index As Integer = IndexOf(VIN)
        If index = -1 Then
            Add(Make, Model, Year, Color, VIN, Miles, Body, Transmission, Proposed, Actual, Cost, ImagePath, Description)
        Else
            Dim Car As New Car
            Car.Make = Make
            Car.Model = Model
            Car.Year = Year
            Car.Color = Color
            Car.VIN = VIN
            Car.Miles = Miles
            Car.Body = Body
            Car.Transmission = Transmission
            Car.Proposed = Proposed
            Car.Actual = Actual
            Car.Cost = Cost
            Car.ImagePath = ImagePath
            Car.Description = Description
            ' The slot gets a new Car object, so a reference taken earlier through GetCar still
            ' shows the old values.
            List.Item(index) = Car
        End If
        RaiseEvent Changed()

    End Sub
    Public Function GetCar(ByVal Index As Integer) As Car
        Return List.Item(Index)
    End Function
    Private Function IndexOf(VIN As String) As Integer
        Dim index As Integer = 0
        ' Linear scan in list order. With duplicate VINs the first match wins, and -1 means not
        ' found, which Delete treats as an error and Update as an insert.
        For Each car As Car In List
            If car.VIN = VIN Then
                Return index
            End If
            index += 1
        Next
        Return -1

    End Function

    ''' <summary>
    ''' Returns the list index of the car with this VIN, or -1.
    ''' </summary>
    Public Function Search(ByVal VIN) As Integer
        Return IndexOf(VIN)
    End Function
End Class
End Namespace
