Imports System.IO
Imports System.Windows.Forms
Imports RalvaRa
Imports Xunit

''' <summary>
''' Drives the main form as the program starts it: the My.Forms default instance, with the stock
''' file named by My.Settings.DataFile.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets its own fresh stock file.
    ''' </summary>
    Private ReadOnly _path As String = CarCollectionTests.StockFile()
    Private _main As frmMain

    Public Sub New()
        ' This must run before the first use of the default instance, because the form reads
        ' DataFile when it starts.
        Global.RalvaRa.My.Settings.DataFile = _path
        _main = Global.RalvaRa.My.MyProject.Forms.frmMain
        _main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _main.Close()
        ' Deletes _path along with every file whose name begins with it, such as the ".jpeg",
        ' ".new.csv" and ".copy.csv" files the tests make.
        For Each made As String In Directory.GetFiles(Path.GetDirectoryName(_path), Path.GetFileName(_path) & "*")
            File.Delete(made)
        Next
    End Sub

    Private Function Rows() As String()
        ' Returns the rows as the list box shows them.
        Return _main.lstCarsOnLot.Items.Cast(Of Object).Select(Function(row) row.ToString()).ToArray()
    End Function

    ''' <summary>
    ''' Enters edit mode, shows the first car and types 99000 as its Miles.
    ''' </summary>
    Private Sub EditTheFirstCarsMiles()
        _main.EditModeMenuItem.PerformClick()
        _main.lstCarsOnLot.SelectedIndex = 0
        _main.txtMiles.Text = "99000"
    End Sub

    Private Function SavedMiles() As String
        ' Field 5 is Miles. A plain comma split is enough because the first stock line has no
        ' quoted fields.
        Return File.ReadAllLines(_path)(0).Split(","c)(5)
    End Function

    Private Function SavedVINs() As String()
        ' Field 4 is the VIN.
        Return File.ReadAllLines(_path).Select(Function(line) line.Split(","c)(4)).ToArray()
    End Function

    ''' <summary>
    ''' Clicks Add in edit mode and, once frmNew is shown, fills it, browses for the picture if one is
    ''' given, and clicks Add, or Cancel.
    ''' </summary>
    Private Sub AddThroughFrmNew(vin As String, Optional cancel As Boolean = False, Optional picture As String = Nothing)
        ' btnAdd shows frmNew modally and blocks until frmNew closes. This WinForms timer ticks
        ' inside the modal message loop and polls for frmNew every 50 ms.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dlg As frmNew = Application.OpenForms.OfType(Of frmNew)().FirstOrDefault()
                If dlg Is Nothing Then Return
                ' The timer stops before the dialog is handled, so a nested modal loop, such as
                ' the one opened by Browse, cannot tick into this handler again.
                timer.Stop()
                If cancel Then
                    dlg.btnCancel.PerformClick()
                    Return
                End If
                dlg.txtMake.Text = "Kia" : dlg.txtModel.Text = "Rio" : dlg.txtYear.Text = "2015"
                dlg.txtColor.Text = "White" : dlg.txtVIN.Text = vin : dlg.txtMiles.Text = "43000"
                dlg.txtBody.Text = "Hatchback" : dlg.txtTransmission.Text = "Manual"
                dlg.txtProposed.Text = "7000" : dlg.txtActual.Text = "6500" : dlg.txtCost.Text = "5000"
                ' Answer skips frmNew in its search, so it finds the file dialog that Browse opens
                ' on top of frmNew.
                If picture IsNot Nothing Then Answer(Sub() dlg.btnBrowse.PerformClick(), "Open", picture)
                dlg.btnAdd.PerformClick()
            End Sub
        timer.Start()
        _main.btnAdd.PerformClick()
        ' PerformClick returns only after frmNew has closed, so the timer is finished here.
        timer.Dispose()
    End Sub

    ''' <summary>
    ''' Runs a click that opens a modal dialog and, once it is shown, types the file name, if one is
    ''' given, and clicks the button with the given text. Returns the dialog's title.
    ''' </summary>
    Private Function Answer(click As Action, button As String, Optional fileName As String = Nothing) As String
        Dim shown As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                ' Takes the last open modal form that is not frmNew. The common dialog must appear
                ' in Application.OpenForms for this to work.
                Dim dlg As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso Not TypeOf f Is frmNew)
                If dlg Is Nothing Then Return
                timer.Stop()
                Dim controls As New List(Of Control)
                ' Collects the dialog and all its nested controls depth first, because the buttons
                ' and boxes can sit inside containers.
                Dim collect As Action(Of Control) = Sub(c)
                                                        controls.Add(c)
                                                        For Each child As Control In c.Controls : collect(child) : Next
                                                    End Sub
                collect(dlg)
                shown = dlg.Text
                ' The file name goes into the first editable (DropDown) combo box, which takes the
                ' name typed in the dialog.
                If fileName IsNot Nothing Then controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                ' The button must match the text exactly, for example "Open", "Save", "Cancel" or
                ' "OK".
                controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
            End Sub
        timer.Start()
        click()
        timer.Dispose()
        ' Stays Nothing if no modal dialog opened before the click returned.
        Return shown
    End Function

    <Fact>
    Public Sub StartListsEachCarOnceAndShowsTheSelectedCar()
        ' Each row is "Year Make Model  -  $Actual". For the Ford, Actual is 4500, not the
        ' Proposed 5200.
        Assert.Equal({"2005 Ford Focus  -  $4500", "2010 Toyota Tacoma  -  $13900", "2012 Honda CR-V  -  $11250"}, Rows())
        _main.lstCarsOnLot.SelectedIndex = 1
        Assert.Equal({"Toyota", "VIN2", "121500", "$14500", "$13900", "$10200"},
                     {_main.txtMake.Text, _main.txtVIN.Text, _main.txtMiles.Text, _main.txtProposed.Text, _main.txtActual.Text, _main.txtCost.Text})
    End Sub

    <Fact>
    Public Sub AddListsTheNewCarOnceAndSelectsItAndCancelAddsNothing()
        ' Adding is available only in edit mode.
        _main.EditModeMenuItem.PerformClick()
        _main.lstCarsOnLot.SelectedIndex = 0
        AddThroughFrmNew("VIN9")
        Assert.Equal(4, Rows().Length)
        ' The new car is appended as row 3, showing its Actual of 6500.
        Assert.Equal("2015 Kia Rio  -  $6500", Rows()(3))
        Assert.Equal(3, _main.lstCarsOnLot.SelectedIndex)
        Assert.Equal("VIN9", _main.txtVIN.Text)

        AddThroughFrmNew("VIN8", cancel:=True)
        Assert.Equal(4, Rows().Length)
    End Sub

    <Fact>
    Public Sub DeleteShowsTheCarLeftUntilTheStockIsEmpty()
        ' Every car has a picture, so each selection loads one while the last may still be loading.
        Dim picture As String = _path & ".jpeg"
        Using bmp As New Drawing.Bitmap(4, 4)
            bmp.Save(picture, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        ' Each stock line has exactly one ",", the empty ImagePath, so every car gets this
        ' picture.
        File.WriteAllText(_path, CarCollectionTests.Stock.Replace(",,", "," & picture & ","))
        ' Closing disposes the default instance, so the next access builds a new frmMain that
        ' loads the rewritten file.
        _main.Close()
        _main = Global.RalvaRa.My.MyProject.Forms.frmMain
        _main.Show()
        _main.EditModeMenuItem.PerformClick()
        _main.lstCarsOnLot.SelectedIndex = 0
        ' Each pass deletes the selected car, which is always at index 0, and lists the VINs
        ' expected to remain.
        For Each left As String() In {New String() {"VIN2", "VIN3"}, New String() {"VIN3"}, New String() {}}
            _main.btnDelete.PerformClick()
            _main.SaveToolStripMenuItem.PerformClick()
            Assert.Equal(left, SavedVINs())
            Assert.Equal(left.Length, Rows().Length)
            ' The first remaining car is selected, or nothing once the stock is empty, and the
            ' text boxes are cleared.
            Assert.Equal(If(left.Length = 0, -1, 0), _main.lstCarsOnLot.SelectedIndex)
            Assert.Equal(If(left.Length = 0, "", left(0)), _main.txtVIN.Text)
        Next
        Assert.Null(_main.picCar.Image)
    End Sub

    <Fact>
    Public Sub SaveCommitsTheShownCarOrAddsANewVIN()
        EditTheFirstCarsMiles()
        ' A leading "$" is accepted, and the value is saved as 4400.
        _main.txtActual.Text = "$4400"
        _main.SaveToolStripMenuItem.PerformClick()
        Assert.StartsWith("Ford,Focus,2005,Silver,VIN1,99000,Sedan,Automatic,5200,4400,", File.ReadAllLines(_path)(0))
        Assert.Equal("2005 Ford Focus  -  $4400", Rows()(0))
        Assert.Equal(0, _main.lstCarsOnLot.SelectedIndex)

        _main.lstCarsOnLot.SelectedIndex = 1
        ' Saving with a VIN not in the stock adds a new car rather than changing VIN2. The new car
        ' is selected at row 3.
        _main.txtVIN.Text = "VIN7"
        _main.SaveToolStripMenuItem.PerformClick()
        Assert.Equal({"VIN1", "VIN2", "VIN3", "VIN7"}, SavedVINs())
        Assert.Equal(3, _main.lstCarsOnLot.SelectedIndex)
    End Sub

    <Fact>
    Public Sub SaveWithNoCarShownWritesTheStockUnchanged()
        _main.EditModeMenuItem.PerformClick()
        ' With no car selected, this typed text is not saved.
        _main.txtMake.Text = "Typed"
        _main.SaveToolStripMenuItem.PerformClick()
        ' RemoveEmptyEntries drops the empty entry after the final vbLf, matching what
        ' ReadAllLines returns.
        Assert.Equal(CarCollectionTests.Stock.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries), File.ReadAllLines(_path))
    End Sub

    <Fact>
    Public Sub LeavingEditModeAfterAnEditAndAnAddWritesBoth()
        EditTheFirstCarsMiles()
        AddThroughFrmNew("VIN9")
        ' Leaving edit mode writes both the pending edit and the added car.
        _main.EditModeMenuItem.PerformClick()
        Assert.Equal({"VIN1", "VIN2", "VIN3", "VIN9"}, SavedVINs())
        Assert.Equal("99000", SavedMiles())
    End Sub

    <Fact>
    Public Sub StartWithNoFileChosenAsksForOneAndListsEachCarOnce()
        _main.Close()
        Global.RalvaRa.My.Settings.DataFile = ""
        _main = Global.RalvaRa.My.MyProject.Forms.frmMain
        ' With DataFile empty, showing the form opens a modal Open dialog, so Show itself has to
        ' be answered.
        Answer(Sub() _main.Show(), "Open", _path)
        Assert.Equal(3, Rows().Length)
        Assert.Equal(_path, Global.RalvaRa.My.Settings.DataFile)
    End Sub

    <Fact>
    Public Sub NewSavesFirstThenWritesAnEmptyStockWhereChosenAndCancelKeepsTheStock()
        EditTheFirstCarsMiles()
        ' New saves the pending edit before asking for a file. Cancelling keeps the list as it is,
        ' but the edit has already been written.
        Answer(Sub() _main.NewToolStripMenuItem.PerformClick(), "Cancel")
        Assert.Equal(3, Rows().Length)
        Assert.Equal("99000", SavedMiles())

        Dim newPath As String = _path & ".new.csv"
        ' newPath begins with _path, so Dispose removes it.
        Answer(Sub() _main.NewToolStripMenuItem.PerformClick(), "Save", newPath)
        Assert.Empty(Rows())
        Assert.Equal("", File.ReadAllText(newPath))
        Assert.Equal(newPath, Global.RalvaRa.My.Settings.DataFile)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheChosenFileAndOpenListsAnother()
        Dim copyPath As String = _path & ".copy.csv"
        Answer(Sub() _main.SaveAsToolStripMenuItem.PerformClick(), "Save", copyPath)
        Assert.Equal(File.ReadAllLines(_path), File.ReadAllLines(copyPath))
        Assert.Equal(copyPath, Global.RalvaRa.My.Settings.DataFile)

        ' Only the Toyota line, with no line break at the end.
        Dim other As String = CarCollectionTests.StockFile(CarCollectionTests.Stock.Split({vbLf}, StringSplitOptions.None)(1))
        Answer(Sub() _main.OpenToolStripMenuItem.PerformClick(), "Open", other)
        Assert.Equal({"2010 Toyota Tacoma  -  $13900"}, Rows())
    End Sub

    <Fact>
    Public Sub BrowseCopiesThePictureBesideTheProgramOnceAndCancelKeepsTheEdit()
        ' Not *.jpg: Mono's dialog can hang when closed while it makes thumbnails of listed pictures.
        Dim picture As String = _path & ".jpeg"
        Using bmp As New Drawing.Bitmap(4, 4)
            bmp.Save(picture, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        ' Browse copies the picture into the program's folder under the same file name.
        Dim copy As String = Path.Combine(Application.StartupPath, Path.GetFileName(picture))
        Try
            EditTheFirstCarsMiles()
            ' Cancelling Browse leaves the other edits on the form in place.
            Answer(Sub() _main.btnBrowse.PerformClick(), "Cancel")
            Assert.Equal("99000", _main.txtMiles.Text)

            Answer(Sub() _main.btnBrowse.PerformClick(), "Open", picture)
            AddThroughFrmNew("VIN9", picture:=picture)
            _main.SaveToolStripMenuItem.PerformClick()
            Dim saved As String()() = File.ReadAllLines(_path).Select(Function(line) line.Split(","c)).ToArray()
            ' The edited first car and the added car both point at the one copy. The untouched
            ' Toyota keeps an empty ImagePath.
            Assert.Equal({"99000", copy, "", copy}, {saved(0)(5), saved(0)(11), saved(1)(11), saved(3)(11)})
        Finally
            ' The copy does not begin with _path, so Dispose would not remove it.
            File.Delete(copy)
        End Try
    End Sub

    <Fact>
    Public Sub AFailedSaveIsShownAndKeepsTheChangesAndTheProgramOpen()
        EditTheFirstCarsMiles()
        File.Delete(_path)
        ' A directory now stands at the stock path, so writing the file fails.
        Directory.CreateDirectory(_path)
        ' The failure appears as a message box titled "Save". Exit also tries to save, shows the
        ' same box and leaves the form open.
        Assert.Equal("Save", Answer(Sub() _main.SaveToolStripMenuItem.PerformClick(), "OK"))
        Assert.Equal("Save", Answer(Sub() _main.ExitToolStripMenuItem.PerformClick(), "OK"))
        Assert.True(_main.Visible)

        Directory.Delete(_path)
        ' Once the directory is gone, the edit kept from before the failure is saved.
        _main.SaveToolStripMenuItem.PerformClick()
        Assert.Equal("99000", SavedMiles())
    End Sub
End Class
