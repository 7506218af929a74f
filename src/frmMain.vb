Option Explicit On
Option Strict On

Imports System.Text
Imports RalvaRa.BL

Public Class frmMain
    Private WithEvents _cars As New CarCollection
    Private _strPath As String
    Private _isEditMode As Boolean
    Private _isDirty As Boolean
    Private _currentIndex As Integer
    Private _manualIndexChange As Boolean

    ''' <summary>
    ''' Commits the selected car and enters edit mode.
    ''' </summary>
    Private Sub EditModeMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditModeMenuItem.Click
        ' Commit the transaction doing the selected car first. Next enter edit mode
        If _isDirty Then
            ' Pending changes are committed on both entering and leaving edit mode.
            SaveFile()
        End If
        ToggleEdit()
    End Sub

    ''' <summary>
    ''' Saves the open file and then shows a dialog to get the desired path
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        ' Save first
        If _isDirty Then
            SaveFile()
        End If
        ' A failed save leaves the changes pending, and they are kept
        If _isDirty Then
            Exit Sub
        End If

        OpenFile()
    End Sub

    ''' <summary>
    ''' Saves the current file and clears the form.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ' Save first
        If _isDirty Then
            SaveFile()
        End If
        ' A failed save leaves the changes pending, and they are kept
        If _isDirty Then
            Exit Sub
        End If

        ' Create the new file and clear the form
        CreateNewFile()
        ClearSelectedVehicle()
    End Sub

    ''' <summary>
    ''' Saves the work and exits the application
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Save before exit
        If _isDirty Then
            SaveFile()
        End If
        ' A failed save leaves the changes pending, and the program open
        If _isDirty Then
            Exit Sub
        End If

        Application.Exit()
    End Sub

    ''' <summary>
    ''' Loads the form by looking at the saved settings.  If first time, will then prompt the user. This also populates the list box.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty setting means no file has been chosen yet. OpenFile stores the choice in
        ' My.Settings.DataFile, which is read just below.
        If My.Settings.DataFile = "" Then
            OpenFile()
        End If

        ' Load the CarsonLot Collection
        _strPath = My.Settings.DataFile
        LoadCars()
        lstCarsOnLot.Items.Clear()
        PopulateListBox()
    End Sub

    ''' <summary>
    ''' Toggles the edit mode from false to true or vice versa when function key F12 is hit.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then
            ToggleEdit()
        End If
    End Sub

    ''' <summary>
    ''' Populates the list box by going through each record and appending it to a StringBuilder. The string is then added to the
    ''' ListBox
    ''' </summary>
    Private Sub PopulateListBox()
        ' Items are appended in collection order, so a list index is also the index passed to
        ' GetCar. Callers clear the list first. A row reads like "2005 Ford Focus  -  $4500".
        For Each vehicle As Car In _cars
            Dim sb As New StringBuilder
            sb.Append(vehicle.Year & " ")
            sb.Append(vehicle.Make & " ")
            sb.Append(vehicle.Model & "  -  $")
            sb.Append(vehicle.Actual)
            lstCarsOnLot.Items.Add(sb)
        Next
    End Sub

    ''' <summary>
    ''' Shows a dialog to get the desired path
    ''' </summary>
    Private Sub OpenFile()
        ' Ask for the path.  Cancel closes the app.
        Using dlg As OpenFileDialog = dlgFile
            With dlg
                .FileName = _strPath
                .Filter = "Comma Separated File|*.csv|Text File|*.txt"

            End With

            ' Cancel calls End, so no save check or pending change survives.
            If dlgFile.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                End
            End If
            Global.RalvaRa.My.Settings.DataFile = dlgFile.FileName
            _strPath = dlgFile.FileName
        End Using

        LoadCars()

        ' Reload the list
        lstCarsOnLot.Items.Clear()
        PopulateListBox()
        ClearSelectedVehicle()
    End Sub

    ''' <summary>
    ''' Calls the Data Layer to get a copy of the data
    ''' </summary>
    Private Sub LoadCars()
        _cars.Load(_strPath)
    End Sub

    ''' <summary>
    ''' Method to switch mode between edit and read-only for the user
    ''' </summary>
    Private Sub ToggleEdit()
        ' Every item is flipped on its own. This relies on all of them starting hidden or disabled
        ' while _isEditMode is False, as the designer sets them.
        _isEditMode = Not _isEditMode
        lblEdit.Visible = _isEditMode
        lblBrowse.Visible = Not lblBrowse.Visible
        btnBrowse.Visible = Not btnBrowse.Visible
        btnDelete.Visible = Not btnDelete.Visible
        btnAdd.Visible = Not btnAdd.Visible

        ' Loop through each control in the fields and change the disabled property
        For Each ctrl As Control In pnlControls.Controls
            ' Only text boxes and check boxes inside pnlControls are toggled; the buttons are
            ' handled above.
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is CheckBox Then
                ctrl.Enabled = Not ctrl.Enabled
            End If
        Next ctrl
    End Sub

    ''' <summary>
    ''' Sets the form up for a fresh start
    ''' </summary>
    Private Sub CreateNewFile()
        ' Clear the list
        lstCarsOnLot.Items.Clear()
        _cars.Clear()
        ' Reload the list
        PopulateListBox()
        ' The emptied collection is written to the path the user picks. Cancel keeps the old path,
        ' and the stock of the open file is shown again.
        Dim strOldPath As String = _strPath
        SaveAs()
        If _strPath = strOldPath Then
            LoadCars()
            PopulateListBox()
        End If
    End Sub

    ''' <summary>
    ''' Resets the value of the listed vehicles' value to empty strings and returns the selected index to 0
    ''' </summary>
    Private Sub ClearSelectedVehicle()
        picCar.Image = Nothing
        For Each tbox As Control In pnlControls.Controls
            If TypeOf tbox Is TextBox Then
                tbox.Text = ""
            End If
        Next tbox
    End Sub

    ''' <summary>
    ''' Saves work to the file
    ''' </summary>
    Private Sub SaveFile()
        If _isDirty Then
            ' Commit TextBoxes to the CarCollection
            SaveToList()
        End If
        If Not _cars.Save(_strPath) Then
            ' Nothing was written, so the changes stay pending
            MessageBox.Show("The file could not be saved: " & _strPath, "Save")
            _isDirty = True
            Exit Sub
        End If
        _isDirty = False
    End Sub

    ''' <summary>
    ''' Goes through the collection to see if we are updating or adding a record
    ''' </summary>
    Private Sub SaveToList()
        ' The boxes are empty when no car is shown (after New, or once the last car is deleted).
        Dim strVIN As String = txtVIN.Text
        If strVIN = "" Then
            Exit Sub
        End If
        ' Update replaces the car with the VIN in txtVIN, or adds a new record for a new VIN
        _cars.Update(txtMake.Text, txtModel.Text, txtYear.Text,
                     txtColor.Text, txtVIN.Text, txtMiles.Text,
                     txtBody.Text, txtTransmission.Text, txtProposed.Text,
                     txtActual.Text, txtCost.Text, picCar.ImageLocation, txtDescription.Text)
        ' Reload the list so the row reads the new values, and keep the car selected
        lstCarsOnLot.Items.Clear()
        PopulateListBox()
        lstCarsOnLot.SelectedIndex = _cars.Search(strVIN)
        _isDirty = False
    End Sub

    ''' <summary>
    ''' The Save menu item clicks and calls SaveFile()
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveFile()
    End Sub

    ''' <summary>
    '''  Calls SaveAs to handle
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveAs()
    End Sub

    ''' <summary>
    ''' Shows a dialog and saves with whatever options are given
    ''' </summary>
    Private Sub SaveAs()
        Using dlg As New SaveFileDialog
            With dlg
                .FileName = _strPath
                .Filter = "Comma Separated File|*.csv"
            End With
            ' Cancel leaves the path as it was, and the file is not written.
            If dlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            _strPath = dlg.FileName
            Global.RalvaRa.My.Settings.DataFile = dlg.FileName
            ' _strPath already holds the new name, so SaveFile writes there.
            SaveFile()
        End Using
    End Sub

    ''' <summary>
    ''' Happens when the selected Make/Model/Year/Price of car is changed
    ''' </summary>
    Private Sub lstCarsOnLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCarsOnLot.SelectedIndexChanged

        ' Purpose: Get the new index and populate the TextBoxes with data from the DataStruct
        ' Inputs: A new value in the ListBox
        ' Outputs: New Vehicle Details

        ' Get the new index value
        _currentIndex = lstCarsOnLot.SelectedIndex

        ' The list reports -1 when nothing is selected, for example after RemoveAt or Items.Clear.
        ' It is bumped to 0 so the first car's details are shown, when a car is left.
        If _currentIndex = -1 Then
            _currentIndex += 1
            If _cars.Count = 0 Then
                Exit Sub
            End If
        End If

        ' Get the Car and Fill in the Text Boxes
        Dim loadCar As Car = _cars.GetCar(_currentIndex)
        txtMake.Text = loadCar.Make
        txtModel.Text = loadCar.Model
        txtYear.Text = loadCar.Year
        txtColor.Text = loadCar.Color
        txtVIN.Text = loadCar.VIN
        txtMiles.Text = loadCar.Miles.ToString
        txtBody.Text = loadCar.Body
        txtTransmission.Text = loadCar.Transmission
        ' Prices are shown with a "$" prefix, so 4500 appears as "$4500".
        txtProposed.Text = "$" & loadCar.Proposed
        txtActual.Text = "$" & loadCar.Actual
        txtCost.Text = "$" & loadCar.Cost
        picCar.ImageLocation = loadCar.ImagePath
        txtDescription.Text = loadCar.Description

    End Sub

    ''' <summary>
    ''' A detail typed in edit mode is an unsaved change
    ''' </summary>
    Private Sub txtDetails_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMake.TextChanged, txtModel.TextChanged, txtYear.TextChanged, txtColor.TextChanged, txtVIN.TextChanged, txtMiles.TextChanged, txtBody.TextChanged, txtTransmission.TextChanged, txtProposed.TextChanged, txtActual.TextChanged, txtCost.TextChanged, txtDescription.TextChanged
        If _isEditMode Then
            _isDirty = True
        End If
    End Sub

    ''' <summary>
    ''' The collection raises Changed after Update and Delete, which leaves unsaved work
    ''' </summary>
    Private Sub _cars_Changed() Handles _cars.Changed
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Happens when the Delete Button is pressed and passes this information to the data layer
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' This runs first, while txtVIN still holds the selected car's VIN. Changing SelectedIndex
        ' below fires SelectedIndexChanged, which refills the text boxes.
        _cars.Delete(txtVIN.Text)
        _isDirty = True

        ' Each SelectedIndex assignment, and removing the selected row, raises SelectedIndexChanged,
        ' which resets _currentIndex from the list. Deleting row 0 ends with the car that moves up
        ' selected and _currentIndex at 0, or with the details cleared when no car is left.
        If _currentIndex = 0 Then
            lstCarsOnLot.Items.RemoveAt(_currentIndex)
            'Set the ListBox for the next item
            If _cars.Count = 0 Then
                ClearSelectedVehicle()
            Else
                lstCarsOnLot.SelectedIndex = _currentIndex
            End If
        Else
            ' The previous row is selected before removal, so the selection never sits on the
            ' removed row. Deleting row 3 selects row 2, then removes row 3.
            _currentIndex -= 1
            lstCarsOnLot.SelectedIndex = _currentIndex
            lstCarsOnLot.Items.RemoveAt(_currentIndex + 1)
        End If

    End Sub

    ''' <summary>
    ''' Happens when the Browse button is pressed and converts to the default directory for the application
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' The same dialog picks both the data file and images, so its filter is reset on each use.
        Using dlg As OpenFileDialog = dlgFile
            With dlg
                .Filter = "JPEG|*.jpg|GIF|*.gif"
                .RestoreDirectory = True
            End With
            ' Cancel keeps the picture as it was.
            If dlgFile.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            'Save the file receive the name
            Dim strPicName As String = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, dlg.SafeFileName)
            ' The image is copied next to the executable, and that copy is what gets loaded. An
            ' existing file with the same name is reused, not overwritten.
            If Not System.IO.File.Exists(strPicName) Then
                System.IO.File.Copy(dlg.FileName, strPicName)
            End If

            'Load the image into the picture box
            picCar.Load(strPicName)
            'Make sure the record is "Dirty" and has an unsave change
            _isDirty = True
        End Using
    End Sub

    ''' <summary>
    ''' Happens when the Add button is pressed and launches the frmNew form
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' The shown car is committed first, as the new car's row is selected below
        If _isDirty Then
            SaveToList()
        End If
        Dim frmNew As New frmNew
        frmNew.CarCollection = _cars
        frmNew.ShowDialog()
        ' ShowDialog blocks until frmNew closes, so the new car is already in _cars here.
        _currentIndex = _cars.Count - 1 'The new car is added to the end of the list
        lstCarsOnLot.SelectedIndex = _currentIndex
    End Sub
End Class
