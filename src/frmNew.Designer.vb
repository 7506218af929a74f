<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.lblOurCost = New System.Windows.Forms.Label()
        Me.txtActual = New System.Windows.Forms.TextBox()
        Me.lblActual = New System.Windows.Forms.Label()
        Me.txtProposed = New System.Windows.Forms.TextBox()
        Me.lblProposed = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtTransmission = New System.Windows.Forms.TextBox()
        Me.lblTransmission = New System.Windows.Forms.Label()
        Me.txtBody = New System.Windows.Forms.TextBox()
        Me.lblBody = New System.Windows.Forms.Label()
        Me.txtMiles = New System.Windows.Forms.TextBox()
        Me.lblMiles = New System.Windows.Forms.Label()
        Me.txtVIN = New System.Windows.Forms.TextBox()
        Me.lblVIN = New System.Windows.Forms.Label()
        Me.txtColor = New System.Windows.Forms.TextBox()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.txtModel = New System.Windows.Forms.TextBox()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.txtMake = New System.Windows.Forms.TextBox()
        Me.lblMake = New System.Windows.Forms.Label()
        Me.lblBrowse = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.picCar = New System.Windows.Forms.PictureBox()
        CType(Me.picCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(232, 356)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(146, 356)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 13
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'txtCost
        '
        Me.txtCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCost.Location = New System.Drawing.Point(95, 211)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(105, 20)
        Me.txtCost.TabIndex = 11
        '
        'lblOurCost
        '
        Me.lblOurCost.AutoSize = True
        Me.lblOurCost.Location = New System.Drawing.Point(8, 214)
        Me.lblOurCost.Name = "lblOurCost"
        Me.lblOurCost.Size = New System.Drawing.Size(51, 13)
        Me.lblOurCost.TabIndex = 65
        Me.lblOurCost.Text = "Our Cost:"
        '
        'txtActual
        '
        Me.txtActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActual.Location = New System.Drawing.Point(95, 178)
        Me.txtActual.Name = "txtActual"
        Me.txtActual.Size = New System.Drawing.Size(105, 20)
        Me.txtActual.TabIndex = 10
        '
        'lblActual
        '
        Me.lblActual.AutoSize = True
        Me.lblActual.Location = New System.Drawing.Point(8, 181)
        Me.lblActual.Name = "lblActual"
        Me.lblActual.Size = New System.Drawing.Size(67, 13)
        Me.lblActual.TabIndex = 63
        Me.lblActual.Text = "Actual Price:"
        '
        'txtProposed
        '
        Me.txtProposed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProposed.Location = New System.Drawing.Point(95, 146)
        Me.txtProposed.Name = "txtProposed"
        Me.txtProposed.Size = New System.Drawing.Size(105, 20)
        Me.txtProposed.TabIndex = 9
        '
        'lblProposed
        '
        Me.lblProposed.AutoSize = True
        Me.lblProposed.Location = New System.Drawing.Point(8, 149)
        Me.lblProposed.Name = "lblProposed"
        Me.lblProposed.Size = New System.Drawing.Size(82, 13)
        Me.lblProposed.TabIndex = 61
        Me.lblProposed.Text = "Proposed Price:"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(125, 236)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 60
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(8, 254)
        Me.txtDescription.MaxLength = 80
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(299, 83)
        Me.txtDescription.TabIndex = 12
        '
        'txtTransmission
        '
        Me.txtTransmission.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransmission.Location = New System.Drawing.Point(202, 102)
        Me.txtTransmission.Name = "txtTransmission"
        Me.txtTransmission.Size = New System.Drawing.Size(105, 20)
        Me.txtTransmission.TabIndex = 8
        '
        'lblTransmission
        '
        Me.lblTransmission.AutoSize = True
        Me.lblTransmission.Location = New System.Drawing.Point(161, 105)
        Me.lblTransmission.Name = "lblTransmission"
        Me.lblTransmission.Size = New System.Drawing.Size(37, 13)
        Me.lblTransmission.TabIndex = 57
        Me.lblTransmission.Text = "Trans:"
        '
        'txtBody
        '
        Me.txtBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBody.Location = New System.Drawing.Point(50, 102)
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(105, 20)
        Me.txtBody.TabIndex = 7
        '
        'lblBody
        '
        Me.lblBody.AutoSize = True
        Me.lblBody.Location = New System.Drawing.Point(8, 105)
        Me.lblBody.Name = "lblBody"
        Me.lblBody.Size = New System.Drawing.Size(34, 13)
        Me.lblBody.TabIndex = 55
        Me.lblBody.Text = "Body:"
        '
        'txtMiles
        '
        Me.txtMiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiles.Location = New System.Drawing.Point(202, 72)
        Me.txtMiles.Name = "txtMiles"
        Me.txtMiles.Size = New System.Drawing.Size(105, 20)
        Me.txtMiles.TabIndex = 6
        '
        'lblMiles
        '
        Me.lblMiles.AutoSize = True
        Me.lblMiles.Location = New System.Drawing.Point(161, 75)
        Me.lblMiles.Name = "lblMiles"
        Me.lblMiles.Size = New System.Drawing.Size(34, 13)
        Me.lblMiles.TabIndex = 53
        Me.lblMiles.Text = "Miles:"
        '
        'txtVIN
        '
        Me.txtVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVIN.Location = New System.Drawing.Point(50, 72)
        Me.txtVIN.MaxLength = 5
        Me.txtVIN.Name = "txtVIN"
        Me.txtVIN.Size = New System.Drawing.Size(105, 20)
        Me.txtVIN.TabIndex = 5
        '
        'lblVIN
        '
        Me.lblVIN.AutoSize = True
        Me.lblVIN.Location = New System.Drawing.Point(8, 75)
        Me.lblVIN.Name = "lblVIN"
        Me.lblVIN.Size = New System.Drawing.Size(28, 13)
        Me.lblVIN.TabIndex = 51
        Me.lblVIN.Text = "VIN:"
        '
        'txtColor
        '
        Me.txtColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColor.Location = New System.Drawing.Point(202, 42)
        Me.txtColor.MaxLength = 25
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(105, 20)
        Me.txtColor.TabIndex = 4
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.Location = New System.Drawing.Point(161, 45)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(34, 13)
        Me.lblColor.TabIndex = 49
        Me.lblColor.Text = "Color:"
        '
        'txtYear
        '
        Me.txtYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear.Location = New System.Drawing.Point(50, 42)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(105, 20)
        Me.txtYear.TabIndex = 3
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Location = New System.Drawing.Point(8, 45)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(32, 13)
        Me.lblYear.TabIndex = 47
        Me.lblYear.Text = "Year:"
        '
        'txtModel
        '
        Me.txtModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModel.Location = New System.Drawing.Point(202, 12)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(105, 20)
        Me.txtModel.TabIndex = 2
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(161, 15)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(39, 13)
        Me.lblModel.TabIndex = 45
        Me.lblModel.Text = "Model:"
        '
        'txtMake
        '
        Me.txtMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMake.Location = New System.Drawing.Point(50, 12)
        Me.txtMake.Name = "txtMake"
        Me.txtMake.Size = New System.Drawing.Size(105, 20)
        Me.txtMake.TabIndex = 1
        '
        'lblMake
        '
        Me.lblMake.AutoSize = True
        Me.lblMake.Location = New System.Drawing.Point(8, 15)
        Me.lblMake.Name = "lblMake"
        Me.lblMake.Size = New System.Drawing.Size(37, 13)
        Me.lblMake.TabIndex = 43
        Me.lblMake.Text = "Make:"
        '
        'lblBrowse
        '
        Me.lblBrowse.AutoSize = True
        Me.lblBrowse.Location = New System.Drawing.Point(12, 361)
        Me.lblBrowse.Name = "lblBrowse"
        Me.lblBrowse.Size = New System.Drawing.Size(36, 13)
        Me.lblBrowse.TabIndex = 67
        Me.lblBrowse.Text = "Image"
        '
        'btnBrowse
        '
        Me.btnBrowse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBrowse.Location = New System.Drawing.Point(51, 356)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 66
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'picCar
        '
        Me.picCar.Location = New System.Drawing.Point(206, 146)
        Me.picCar.Name = "picCar"
        Me.picCar.Size = New System.Drawing.Size(99, 85)
        Me.picCar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCar.TabIndex = 68
        Me.picCar.TabStop = False
        '
        'frmNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(317, 386)
        Me.Controls.Add(Me.picCar)
        Me.Controls.Add(Me.lblBrowse)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtCost)
        Me.Controls.Add(Me.lblOurCost)
        Me.Controls.Add(Me.txtActual)
        Me.Controls.Add(Me.lblActual)
        Me.Controls.Add(Me.txtProposed)
        Me.Controls.Add(Me.lblProposed)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtTransmission)
        Me.Controls.Add(Me.lblTransmission)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.lblBody)
        Me.Controls.Add(Me.txtMiles)
        Me.Controls.Add(Me.lblMiles)
        Me.Controls.Add(Me.txtVIN)
        Me.Controls.Add(Me.lblVIN)
        Me.Controls.Add(Me.txtColor)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.lblYear)
        Me.Controls.Add(Me.txtModel)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.txtMake)
        Me.Controls.Add(Me.lblMake)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNew"
        Me.Text = "Add New Car"
        CType(Me.picCar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtCost As System.Windows.Forms.TextBox
    Friend WithEvents lblOurCost As System.Windows.Forms.Label
    Friend WithEvents txtActual As System.Windows.Forms.TextBox
    Friend WithEvents lblActual As System.Windows.Forms.Label
    Friend WithEvents txtProposed As System.Windows.Forms.TextBox
    Friend WithEvents lblProposed As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtTransmission As System.Windows.Forms.TextBox
    Friend WithEvents lblTransmission As System.Windows.Forms.Label
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents lblBody As System.Windows.Forms.Label
    Friend WithEvents txtMiles As System.Windows.Forms.TextBox
    Friend WithEvents lblMiles As System.Windows.Forms.Label
    Friend WithEvents txtVIN As System.Windows.Forms.TextBox
    Friend WithEvents lblVIN As System.Windows.Forms.Label
    Friend WithEvents txtColor As System.Windows.Forms.TextBox
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents txtMake As System.Windows.Forms.TextBox
    Friend WithEvents lblMake As System.Windows.Forms.Label
    Friend WithEvents lblBrowse As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents picCar As System.Windows.Forms.PictureBox
End Class
