<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditModeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByBodyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CoupeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SedanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TruckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SUVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinivanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrossoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HatchbackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByMakeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlfaRomeoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BMWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChryslerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChryslerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FordToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FordToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByModelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByPriceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lstCarsOnLot = New System.Windows.Forms.ListBox()
        Me.picCar = New System.Windows.Forms.PictureBox()
        Me.pnlControls = New System.Windows.Forms.Panel()
        Me.lblBrowse = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblEdit = New System.Windows.Forms.Label()
        Me.dlgFile = New System.Windows.Forms.OpenFileDialog()
        Me.mnuMain.SuspendLayout()
        CType(Me.picCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.SearchToolStripMenuItem})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(692, 24)
        Me.mnuMain.TabIndex = 0
        Me.mnuMain.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.toolStripSeparator, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.toolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(149, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditModeMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'EditModeMenuItem
        '
        Me.EditModeMenuItem.Name = "EditModeMenuItem"
        Me.EditModeMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.EditModeMenuItem.Text = "Edit Mode - F12"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByBodyToolStripMenuItem, Me.ByYearToolStripMenuItem, Me.ByMakeToolStripMenuItem, Me.ByModelToolStripMenuItem, Me.ByPriceToolStripMenuItem})
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.SearchToolStripMenuItem.Text = "&Search"
        '
        'ByBodyToolStripMenuItem
        '
        Me.ByBodyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CoupeToolStripMenuItem, Me.SedanToolStripMenuItem, Me.TruckToolStripMenuItem, Me.SUVToolStripMenuItem, Me.MinivanToolStripMenuItem, Me.CrossoverToolStripMenuItem, Me.HatchbackToolStripMenuItem})
        Me.ByBodyToolStripMenuItem.Name = "ByBodyToolStripMenuItem"
        Me.ByBodyToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ByBodyToolStripMenuItem.Text = "By Body"
        '
        'CoupeToolStripMenuItem
        '
        Me.CoupeToolStripMenuItem.Name = "CoupeToolStripMenuItem"
        Me.CoupeToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.CoupeToolStripMenuItem.Text = "Coupe"
        '
        'SedanToolStripMenuItem
        '
        Me.SedanToolStripMenuItem.Name = "SedanToolStripMenuItem"
        Me.SedanToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SedanToolStripMenuItem.Text = "Sedan"
        '
        'TruckToolStripMenuItem
        '
        Me.TruckToolStripMenuItem.Name = "TruckToolStripMenuItem"
        Me.TruckToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.TruckToolStripMenuItem.Text = "Truck"
        '
        'SUVToolStripMenuItem
        '
        Me.SUVToolStripMenuItem.Name = "SUVToolStripMenuItem"
        Me.SUVToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SUVToolStripMenuItem.Text = "SUV"
        '
        'MinivanToolStripMenuItem
        '
        Me.MinivanToolStripMenuItem.Name = "MinivanToolStripMenuItem"
        Me.MinivanToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.MinivanToolStripMenuItem.Text = "Minivan"
        '
        'CrossoverToolStripMenuItem
        '
        Me.CrossoverToolStripMenuItem.Name = "CrossoverToolStripMenuItem"
        Me.CrossoverToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.CrossoverToolStripMenuItem.Text = "Crossover"
        '
        'HatchbackToolStripMenuItem
        '
        Me.HatchbackToolStripMenuItem.Name = "HatchbackToolStripMenuItem"
        Me.HatchbackToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.HatchbackToolStripMenuItem.Text = "Hatchback"
        '
        'ByYearToolStripMenuItem
        '
        Me.ByYearToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5})
        Me.ByYearToolStripMenuItem.Name = "ByYearToolStripMenuItem"
        Me.ByYearToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ByYearToolStripMenuItem.Text = "By Year"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(163, 22)
        Me.ToolStripMenuItem2.Text = "2010 and newer"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(163, 22)
        Me.ToolStripMenuItem3.Text = "2000 - 2009"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(163, 22)
        Me.ToolStripMenuItem4.Text = "1990 - 1999"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(163, 22)
        Me.ToolStripMenuItem5.Text = "1989 and older"
        '
        'ByMakeToolStripMenuItem
        '
        Me.ByMakeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlfaRomeoToolStripMenuItem, Me.BMWToolStripMenuItem, Me.ChryslerToolStripMenuItem, Me.ChryslerToolStripMenuItem1, Me.FordToolStripMenuItem, Me.FordToolStripMenuItem1, Me.FordToolStripMenuItem2, Me.OtherToolStripMenuItem})
        Me.ByMakeToolStripMenuItem.Name = "ByMakeToolStripMenuItem"
        Me.ByMakeToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ByMakeToolStripMenuItem.Text = "By Make"
        '
        'AlfaRomeoToolStripMenuItem
        '
        Me.AlfaRomeoToolStripMenuItem.Name = "AlfaRomeoToolStripMenuItem"
        Me.AlfaRomeoToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.AlfaRomeoToolStripMenuItem.Text = "Alfa Romeo"
        '
        'BMWToolStripMenuItem
        '
        Me.BMWToolStripMenuItem.Name = "BMWToolStripMenuItem"
        Me.BMWToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.BMWToolStripMenuItem.Text = "BMW"
        '
        'ChryslerToolStripMenuItem
        '
        Me.ChryslerToolStripMenuItem.Name = "ChryslerToolStripMenuItem"
        Me.ChryslerToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ChryslerToolStripMenuItem.Text = "Cadillac"
        '
        'ChryslerToolStripMenuItem1
        '
        Me.ChryslerToolStripMenuItem1.Name = "ChryslerToolStripMenuItem1"
        Me.ChryslerToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.ChryslerToolStripMenuItem1.Text = "Chevrolet"
        '
        'FordToolStripMenuItem
        '
        Me.FordToolStripMenuItem.Name = "FordToolStripMenuItem"
        Me.FordToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.FordToolStripMenuItem.Text = "Chrysler"
        '
        'FordToolStripMenuItem1
        '
        Me.FordToolStripMenuItem1.Name = "FordToolStripMenuItem1"
        Me.FordToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.FordToolStripMenuItem1.Text = "Dodge"
        '
        'FordToolStripMenuItem2
        '
        Me.FordToolStripMenuItem2.Name = "FordToolStripMenuItem2"
        Me.FordToolStripMenuItem2.Size = New System.Drawing.Size(140, 22)
        Me.FordToolStripMenuItem2.Text = "Ford"
        '
        'OtherToolStripMenuItem
        '
        Me.OtherToolStripMenuItem.Name = "OtherToolStripMenuItem"
        Me.OtherToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.OtherToolStripMenuItem.Text = "Other"
        '
        'ByModelToolStripMenuItem
        '
        Me.ByModelToolStripMenuItem.Name = "ByModelToolStripMenuItem"
        Me.ByModelToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ByModelToolStripMenuItem.Text = "By Model"
        '
        'ByPriceToolStripMenuItem
        '
        Me.ByPriceToolStripMenuItem.Name = "ByPriceToolStripMenuItem"
        Me.ByPriceToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ByPriceToolStripMenuItem.Text = "By Price"
        '
        'lstCarsOnLot
        '
        Me.lstCarsOnLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCarsOnLot.FormattingEnabled = True
        Me.lstCarsOnLot.ItemHeight = 16
        Me.lstCarsOnLot.Location = New System.Drawing.Point(12, 255)
        Me.lstCarsOnLot.Name = "lstCarsOnLot"
        Me.lstCarsOnLot.ScrollAlwaysVisible = True
        Me.lstCarsOnLot.Size = New System.Drawing.Size(326, 180)
        Me.lstCarsOnLot.TabIndex = 1
        '
        'picCar
        '
        Me.picCar.Location = New System.Drawing.Point(12, 27)
        Me.picCar.Name = "picCar"
        Me.picCar.Size = New System.Drawing.Size(326, 216)
        Me.picCar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCar.TabIndex = 2
        Me.picCar.TabStop = False
        Me.picCar.WaitOnLoad = True
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.lblBrowse)
        Me.pnlControls.Controls.Add(Me.btnBrowse)
        Me.pnlControls.Controls.Add(Me.btnDelete)
        Me.pnlControls.Controls.Add(Me.btnAdd)
        Me.pnlControls.Controls.Add(Me.txtCost)
        Me.pnlControls.Controls.Add(Me.lblOurCost)
        Me.pnlControls.Controls.Add(Me.txtActual)
        Me.pnlControls.Controls.Add(Me.lblActual)
        Me.pnlControls.Controls.Add(Me.txtProposed)
        Me.pnlControls.Controls.Add(Me.lblProposed)
        Me.pnlControls.Controls.Add(Me.lblDescription)
        Me.pnlControls.Controls.Add(Me.txtDescription)
        Me.pnlControls.Controls.Add(Me.txtTransmission)
        Me.pnlControls.Controls.Add(Me.lblTransmission)
        Me.pnlControls.Controls.Add(Me.txtBody)
        Me.pnlControls.Controls.Add(Me.lblBody)
        Me.pnlControls.Controls.Add(Me.txtMiles)
        Me.pnlControls.Controls.Add(Me.lblMiles)
        Me.pnlControls.Controls.Add(Me.txtVIN)
        Me.pnlControls.Controls.Add(Me.lblVIN)
        Me.pnlControls.Controls.Add(Me.txtColor)
        Me.pnlControls.Controls.Add(Me.lblColor)
        Me.pnlControls.Controls.Add(Me.txtYear)
        Me.pnlControls.Controls.Add(Me.lblYear)
        Me.pnlControls.Controls.Add(Me.txtModel)
        Me.pnlControls.Controls.Add(Me.lblModel)
        Me.pnlControls.Controls.Add(Me.txtMake)
        Me.pnlControls.Controls.Add(Me.lblMake)
        Me.pnlControls.Location = New System.Drawing.Point(363, 52)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(317, 402)
        Me.pnlControls.TabIndex = 36
        '
        'lblBrowse
        '
        Me.lblBrowse.AutoSize = True
        Me.lblBrowse.Location = New System.Drawing.Point(12, 363)
        Me.lblBrowse.Name = "lblBrowse"
        Me.lblBrowse.Size = New System.Drawing.Size(36, 13)
        Me.lblBrowse.TabIndex = 42
        Me.lblBrowse.Text = "Image"
        Me.lblBrowse.Visible = False
        '
        'btnBrowse
        '
        Me.btnBrowse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBrowse.Location = New System.Drawing.Point(51, 358)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 41
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        Me.btnBrowse.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(233, 358)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 40
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        Me.btnDelete.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(147, 358)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 39
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        Me.btnAdd.Visible = False
        '
        'txtCost
        '
        Me.txtCost.Enabled = False
        Me.txtCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCost.Location = New System.Drawing.Point(147, 206)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(105, 20)
        Me.txtCost.TabIndex = 35
        '
        'lblOurCost
        '
        Me.lblOurCost.AutoSize = True
        Me.lblOurCost.Location = New System.Drawing.Point(60, 209)
        Me.lblOurCost.Name = "lblOurCost"
        Me.lblOurCost.Size = New System.Drawing.Size(51, 13)
        Me.lblOurCost.TabIndex = 34
        Me.lblOurCost.Text = "Our Cost:"
        '
        'txtActual
        '
        Me.txtActual.Enabled = False
        Me.txtActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActual.Location = New System.Drawing.Point(147, 173)
        Me.txtActual.Name = "txtActual"
        Me.txtActual.Size = New System.Drawing.Size(105, 20)
        Me.txtActual.TabIndex = 33
        '
        'lblActual
        '
        Me.lblActual.AutoSize = True
        Me.lblActual.Location = New System.Drawing.Point(60, 176)
        Me.lblActual.Name = "lblActual"
        Me.lblActual.Size = New System.Drawing.Size(67, 13)
        Me.lblActual.TabIndex = 32
        Me.lblActual.Text = "Actual Price:"
        '
        'txtProposed
        '
        Me.txtProposed.Enabled = False
        Me.txtProposed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProposed.Location = New System.Drawing.Point(147, 141)
        Me.txtProposed.Name = "txtProposed"
        Me.txtProposed.Size = New System.Drawing.Size(105, 20)
        Me.txtProposed.TabIndex = 31
        '
        'lblProposed
        '
        Me.lblProposed.AutoSize = True
        Me.lblProposed.Location = New System.Drawing.Point(60, 144)
        Me.lblProposed.Name = "lblProposed"
        Me.lblProposed.Size = New System.Drawing.Size(82, 13)
        Me.lblProposed.TabIndex = 30
        Me.lblProposed.Text = "Proposed Price:"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(126, 238)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 29
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Enabled = False
        Me.txtDescription.Location = New System.Drawing.Point(9, 256)
        Me.txtDescription.MaxLength = 80
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(299, 83)
        Me.txtDescription.TabIndex = 28
        '
        'txtTransmission
        '
        Me.txtTransmission.Enabled = False
        Me.txtTransmission.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransmission.Location = New System.Drawing.Point(203, 104)
        Me.txtTransmission.Name = "txtTransmission"
        Me.txtTransmission.Size = New System.Drawing.Size(105, 20)
        Me.txtTransmission.TabIndex = 27
        '
        'lblTransmission
        '
        Me.lblTransmission.AutoSize = True
        Me.lblTransmission.Location = New System.Drawing.Point(162, 107)
        Me.lblTransmission.Name = "lblTransmission"
        Me.lblTransmission.Size = New System.Drawing.Size(37, 13)
        Me.lblTransmission.TabIndex = 26
        Me.lblTransmission.Text = "Trans:"
        '
        'txtBody
        '
        Me.txtBody.Enabled = False
        Me.txtBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBody.Location = New System.Drawing.Point(51, 104)
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(105, 20)
        Me.txtBody.TabIndex = 25
        '
        'lblBody
        '
        Me.lblBody.AutoSize = True
        Me.lblBody.Location = New System.Drawing.Point(9, 107)
        Me.lblBody.Name = "lblBody"
        Me.lblBody.Size = New System.Drawing.Size(34, 13)
        Me.lblBody.TabIndex = 24
        Me.lblBody.Text = "Body:"
        '
        'txtMiles
        '
        Me.txtMiles.Enabled = False
        Me.txtMiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiles.Location = New System.Drawing.Point(203, 74)
        Me.txtMiles.Name = "txtMiles"
        Me.txtMiles.Size = New System.Drawing.Size(105, 20)
        Me.txtMiles.TabIndex = 23
        '
        'lblMiles
        '
        Me.lblMiles.AutoSize = True
        Me.lblMiles.Location = New System.Drawing.Point(162, 77)
        Me.lblMiles.Name = "lblMiles"
        Me.lblMiles.Size = New System.Drawing.Size(34, 13)
        Me.lblMiles.TabIndex = 22
        Me.lblMiles.Text = "Miles:"
        '
        'txtVIN
        '
        Me.txtVIN.Enabled = False
        Me.txtVIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVIN.Location = New System.Drawing.Point(51, 74)
        Me.txtVIN.MaxLength = 5
        Me.txtVIN.Name = "txtVIN"
        Me.txtVIN.Size = New System.Drawing.Size(105, 20)
        Me.txtVIN.TabIndex = 21
        '
        'lblVIN
        '
        Me.lblVIN.AutoSize = True
        Me.lblVIN.Location = New System.Drawing.Point(9, 77)
        Me.lblVIN.Name = "lblVIN"
        Me.lblVIN.Size = New System.Drawing.Size(28, 13)
        Me.lblVIN.TabIndex = 20
        Me.lblVIN.Text = "VIN:"
        '
        'txtColor
        '
        Me.txtColor.Enabled = False
        Me.txtColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColor.Location = New System.Drawing.Point(203, 44)
        Me.txtColor.MaxLength = 25
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(105, 20)
        Me.txtColor.TabIndex = 19
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.Location = New System.Drawing.Point(162, 47)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(34, 13)
        Me.lblColor.TabIndex = 18
        Me.lblColor.Text = "Color:"
        '
        'txtYear
        '
        Me.txtYear.Enabled = False
        Me.txtYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear.Location = New System.Drawing.Point(51, 44)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(105, 20)
        Me.txtYear.TabIndex = 17
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Location = New System.Drawing.Point(9, 47)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(32, 13)
        Me.lblYear.TabIndex = 16
        Me.lblYear.Text = "Year:"
        '
        'txtModel
        '
        Me.txtModel.Enabled = False
        Me.txtModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModel.Location = New System.Drawing.Point(203, 14)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(105, 20)
        Me.txtModel.TabIndex = 15
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(162, 17)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(39, 13)
        Me.lblModel.TabIndex = 14
        Me.lblModel.Text = "Model:"
        '
        'txtMake
        '
        Me.txtMake.Enabled = False
        Me.txtMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMake.Location = New System.Drawing.Point(51, 14)
        Me.txtMake.Name = "txtMake"
        Me.txtMake.Size = New System.Drawing.Size(105, 20)
        Me.txtMake.TabIndex = 8
        '
        'lblMake
        '
        Me.lblMake.AutoSize = True
        Me.lblMake.Location = New System.Drawing.Point(9, 17)
        Me.lblMake.Name = "lblMake"
        Me.lblMake.Size = New System.Drawing.Size(37, 13)
        Me.lblMake.TabIndex = 4
        Me.lblMake.Text = "Make:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(382, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 24)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Selected Vehicle"
        '
        'lblEdit
        '
        Me.lblEdit.AutoSize = True
        Me.lblEdit.BackColor = System.Drawing.Color.White
        Me.lblEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdit.ForeColor = System.Drawing.Color.DarkRed
        Me.lblEdit.Location = New System.Drawing.Point(557, 27)
        Me.lblEdit.Name = "lblEdit"
        Me.lblEdit.Size = New System.Drawing.Size(105, 24)
        Me.lblEdit.TabIndex = 38
        Me.lblEdit.Text = "Edit Mode"
        Me.lblEdit.Visible = False
        '
        'dlgFile
        '
        Me.dlgFile.FileName = "OpenFileDialog1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 466)
        Me.Controls.Add(Me.lblEdit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.picCar)
        Me.Controls.Add(Me.lstCarsOnLot)
        Me.Controls.Add(Me.mnuMain)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnuMain
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.Text = "PribeVio Used Cars"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        CType(Me.picCar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.pnlControls.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditModeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstCarsOnLot As System.Windows.Forms.ListBox
    Friend WithEvents picCar As System.Windows.Forms.PictureBox
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblEdit As System.Windows.Forms.Label
    Friend WithEvents lblBrowse As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByBodyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByMakeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByModelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByPriceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CoupeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SedanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TruckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SUVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinivanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrossoverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HatchbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlfaRomeoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BMWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChryslerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChryslerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FordToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FordToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
