Imports System.Text
Public Class frmNew
    ''' <summary>
    ''' Holds the collection handed in through CarCollection; if it is never set, Add saves nothing
    ''' and just closes the form.
    ''' </summary>
    Private _cars As BL.CarCollection

    WriteOnly Property CarCollection() As BL.CarCollection
        Set(ByVal value As BL.CarCollection)
            _cars = value
        End Set
    End Property

    Private Sub frmNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Discard changes and close the form
        Me.Close()

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim sb As StringBuilder

        If _cars Is Nothing Then
            Me.Close()
            Exit Sub
        End If

        ' All fields go in as raw text box strings, and the image path comes from
        ' picCar.ImageLocation, which is set when btnBrowse loads a picture.
        _cars.Update(txtMake.Text, txtModel.Text, txtYear.Text, txtColor.Text, txtVIN.Text, txtMiles.Text, txtBody.Text,
                     txtTransmission.Text, txtProposed.Text, txtActual.Text, txtCost.Text, picCar.ImageLocation, txtDescription.Text)

        ' The main form's list is rebuilt from the whole collection, so each car shows once, for
        ' example "2010 Ford Focus  -  $9500".
        frmMain.lstCarsOnLot.Items.Clear()
        For Each c As Car In _cars
            sb = New StringBuilder
            sb.Append(c.Year & " ")
            sb.Append(c.Make & " ")
            sb.Append(c.Model & "  -  $")
            sb.Append(c.Actual)

            ' The StringBuilder itself is added, and the list shows its ToString text.
            frmMain.lstCarsOnLot.Items.Add(sb)
        Next
        Me.Close()

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim strFileName As String

        Using frmMain.dlgFile
            With frmMain.dlgFile
                .Filter = "JPEG|*.jpg|GIF|*.gif"
                .RestoreDirectory = True
            End With

            If frmMain.dlgFile.ShowDialog = DialogResult.Cancel Then
                'exit
                Exit Sub
            End If

            ' Only the file name is kept, so the picture is stored in the program's startup
            ' folder.
            strFileName = System.IO.Path.Combine(Application.StartupPath, frmMain.dlgFile.SafeFileName)
            ' An existing file with the same name beside the program is reused, not overwritten.
            If Not System.IO.File.Exists(strFileName) Then
                System.IO.File.Copy(frmMain.dlgFile.FileName, strFileName)
            End If
            ' Loading sets ImageLocation to this local copy.
            picCar.Load(strFileName)
        End Using
    End Sub
End Class
