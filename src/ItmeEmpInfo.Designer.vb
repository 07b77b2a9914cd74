Partial Class ItmeEmpInfo
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtItemName As System.Windows.Forms.TextBox
    Friend WithEvents txtSellPrice As System.Windows.Forms.TextBox
    Friend WithEvents butAdd As System.Windows.Forms.Button
    Friend WithEvents butRemove As System.Windows.Forms.Button
    Friend WithEvents butBrowse As System.Windows.Forms.Button
    Friend WithEvents txtEmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtSalary As System.Windows.Forms.TextBox
    Friend WithEvents txtJoinDate As System.Windows.Forms.TextBox
    Friend WithEvents butUpdate As System.Windows.Forms.Button
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents butLoad As System.Windows.Forms.Button
    Friend WithEvents combItemCode As System.Windows.Forms.ComboBox
    Friend WithEvents combEmployeeID As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents butGridSave As System.Windows.Forms.Button
    Friend WithEvents butCII As System.Windows.Forms.Button
    Friend WithEvents butGridUpdate As System.Windows.Forms.Button
    Friend WithEvents butGridRemove As System.Windows.Forms.Button
    Friend WithEvents butEmpUpdate As System.Windows.Forms.Button
    Friend WithEvents butEmpSave As System.Windows.Forms.Button
    Friend WithEvents butGridEmpLoad As System.Windows.Forms.Button
    Friend WithEvents butGridEmpSave As System.Windows.Forms.Button
    Friend WithEvents butGridEmpUpdate As System.Windows.Forms.Button
    Friend WithEvents butGridEmpRemove As System.Windows.Forms.Button
    Friend WithEvents butEmpRemove As System.Windows.Forms.Button
    Friend WithEvents butCombILoad As System.Windows.Forms.Button
    Friend WithEvents butCombELoad As System.Windows.Forms.Button
    Friend WithEvents butCEI As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ItmeEmpInfo))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtItemName = New System.Windows.Forms.TextBox()
        Me.txtSellPrice = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.butAdd = New System.Windows.Forms.Button()
        Me.butUpdate = New System.Windows.Forms.Button()
        Me.butRemove = New System.Windows.Forms.Button()
        Me.butBrowse = New System.Windows.Forms.Button()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.combItemCode = New System.Windows.Forms.ComboBox()
        Me.butLoad = New System.Windows.Forms.Button()
        Me.combEmployeeID = New System.Windows.Forms.ComboBox()
        Me.txtEmployeeName = New System.Windows.Forms.TextBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtSalary = New System.Windows.Forms.TextBox()
        Me.txtJoinDate = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.butEmpUpdate = New System.Windows.Forms.Button()
        Me.butEmpSave = New System.Windows.Forms.Button()
        Me.butClose = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGrid2 = New System.Windows.Forms.DataGrid()
        Me.butGridEmpLoad = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.butGridSave = New System.Windows.Forms.Button()
        Me.butGridUpdate = New System.Windows.Forms.Button()
        Me.butGridRemove = New System.Windows.Forms.Button()
        Me.butGridEmpSave = New System.Windows.Forms.Button()
        Me.butGridEmpUpdate = New System.Windows.Forms.Button()
        Me.butGridEmpRemove = New System.Windows.Forms.Button()
        Me.butEmpRemove = New System.Windows.Forms.Button()
        Me.butCII = New System.Windows.Forms.Button()
        Me.butCombILoad = New System.Windows.Forms.Button()
        Me.butCombELoad = New System.Windows.Forms.Button()
        Me.butCEI = New System.Windows.Forms.Button()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Algerian", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1024, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "GOLDEN SPOON DINER"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtItemName
        '
        Me.txtItemName.BackColor = System.Drawing.Color.Gainsboro
        Me.txtItemName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemName.Location = New System.Drawing.Point(112, 128)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(248, 20)
        Me.txtItemName.TabIndex = 1
        Me.txtItemName.Text = ""
        '
        'txtSellPrice
        '
        Me.txtSellPrice.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSellPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSellPrice.Location = New System.Drawing.Point(112, 152)
        Me.txtSellPrice.Name = "txtSellPrice"
        Me.txtSellPrice.Size = New System.Drawing.Size(248, 20)
        Me.txtSellPrice.TabIndex = 2
        Me.txtSellPrice.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(32, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "ITEM CODE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkRed
        Me.Label4.Location = New System.Drawing.Point(32, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "ITEM NAME"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkRed
        Me.Label5.Location = New System.Drawing.Point(32, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "SELL PRICE"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(112, 176)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(168, 136)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(32, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 23)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "PICTURE"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butAdd
        '
        Me.butAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butAdd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAdd.ForeColor = System.Drawing.Color.DarkRed
        Me.butAdd.Image = CType(resources.GetObject("butAdd.Image"), System.Drawing.Image)
        Me.butAdd.Location = New System.Drawing.Point(112, 320)
        Me.butAdd.Name = "butAdd"
        Me.butAdd.TabIndex = 4
        Me.butAdd.Text = "SAVE"
        '
        'butUpdate
        '
        Me.butUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butUpdate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUpdate.ForeColor = System.Drawing.Color.DarkRed
        Me.butUpdate.Image = CType(resources.GetObject("butUpdate.Image"), System.Drawing.Image)
        Me.butUpdate.Location = New System.Drawing.Point(200, 320)
        Me.butUpdate.Name = "butUpdate"
        Me.butUpdate.TabIndex = 5
        Me.butUpdate.Text = "UPDATE"
        '
        'butRemove
        '
        Me.butRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRemove.ForeColor = System.Drawing.Color.DarkRed
        Me.butRemove.Image = CType(resources.GetObject("butRemove.Image"), System.Drawing.Image)
        Me.butRemove.Location = New System.Drawing.Point(288, 320)
        Me.butRemove.Name = "butRemove"
        Me.butRemove.TabIndex = 6
        Me.butRemove.Text = "REMOVE"
        '
        'butBrowse
        '
        Me.butBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butBrowse.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBrowse.ForeColor = System.Drawing.Color.DarkRed
        Me.butBrowse.Image = CType(resources.GetObject("butBrowse.Image"), System.Drawing.Image)
        Me.butBrowse.Location = New System.Drawing.Point(288, 288)
        Me.butBrowse.Name = "butBrowse"
        Me.butBrowse.Size = New System.Drawing.Size(72, 24)
        Me.butBrowse.TabIndex = 3
        Me.butBrowse.Text = "BROWS"
        '
        'DataGrid1
        '
        Me.DataGrid1.AlternatingBackColor = System.Drawing.Color.Gainsboro
        Me.DataGrid1.BackColor = System.Drawing.Color.Gainsboro
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.DataGrid1.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DataGrid1.GridLineColor = System.Drawing.Color.Tan
        Me.DataGrid1.HeaderBackColor = System.Drawing.Color.IndianRed
        Me.DataGrid1.HeaderFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.HeaderForeColor = System.Drawing.Color.LawnGreen
        Me.DataGrid1.Location = New System.Drawing.Point(32, 360)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.PreferredColumnWidth = 95
        Me.DataGrid1.RowHeadersVisible = False
        Me.DataGrid1.Size = New System.Drawing.Size(384, 232)
        Me.DataGrid1.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.Location = New System.Drawing.Point(0, 696)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1024, 72)
        Me.Label7.TabIndex = 16
        '
        'combItemCode
        '
        Me.combItemCode.BackColor = System.Drawing.Color.Gainsboro
        Me.combItemCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combItemCode.Location = New System.Drawing.Point(112, 104)
        Me.combItemCode.Name = "combItemCode"
        Me.combItemCode.Size = New System.Drawing.Size(248, 21)
        Me.combItemCode.TabIndex = 0
        '
        'butLoad
        '
        Me.butLoad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butLoad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butLoad.ForeColor = System.Drawing.Color.DarkRed
        Me.butLoad.Image = CType(resources.GetObject("butLoad.Image"), System.Drawing.Image)
        Me.butLoad.Location = New System.Drawing.Point(32, 600)
        Me.butLoad.Name = "butLoad"
        Me.butLoad.TabIndex = 7
        Me.butLoad.Text = "LOAD"
        '
        'combEmployeeID
        '
        Me.combEmployeeID.BackColor = System.Drawing.Color.Gainsboro
        Me.combEmployeeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combEmployeeID.Location = New System.Drawing.Point(592, 104)
        Me.combEmployeeID.Name = "combEmployeeID"
        Me.combEmployeeID.Size = New System.Drawing.Size(248, 21)
        Me.combEmployeeID.TabIndex = 11
        '
        'txtEmployeeName
        '
        Me.txtEmployeeName.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEmployeeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeName.Location = New System.Drawing.Point(592, 128)
        Me.txtEmployeeName.Name = "txtEmployeeName"
        Me.txtEmployeeName.Size = New System.Drawing.Size(248, 20)
        Me.txtEmployeeName.TabIndex = 12
        Me.txtEmployeeName.Text = ""
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.Color.Gainsboro
        Me.txtMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobile.Location = New System.Drawing.Point(592, 152)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(248, 20)
        Me.txtMobile.TabIndex = 13
        Me.txtMobile.Text = ""
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.Gainsboro
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(592, 176)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(248, 88)
        Me.txtAddress.TabIndex = 14
        Me.txtAddress.Text = ""
        '
        'txtSalary
        '
        Me.txtSalary.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary.Location = New System.Drawing.Point(592, 268)
        Me.txtSalary.Name = "txtSalary"
        Me.txtSalary.Size = New System.Drawing.Size(248, 20)
        Me.txtSalary.TabIndex = 15
        Me.txtSalary.Text = ""
        '
        'txtJoinDate
        '
        Me.txtJoinDate.BackColor = System.Drawing.Color.Gainsboro
        Me.txtJoinDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJoinDate.Location = New System.Drawing.Point(592, 292)
        Me.txtJoinDate.Name = "txtJoinDate"
        Me.txtJoinDate.Size = New System.Drawing.Size(248, 20)
        Me.txtJoinDate.TabIndex = 16
        Me.txtJoinDate.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(480, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "EMPLOYEE ID"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkRed
        Me.Label8.Location = New System.Drawing.Point(480, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 23)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "EMPLOYEE NAME"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(480, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 23)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "MOBILE"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(480, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 23)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "ADDRESS"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkRed
        Me.Label11.Location = New System.Drawing.Point(480, 272)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 23)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "SALARY"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(480, 296)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 23)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "JOIN DATE"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(472, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(480, 23)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "EMPLOYEE INFORMATION"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'butEmpUpdate
        '
        Me.butEmpUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butEmpUpdate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmpUpdate.ForeColor = System.Drawing.Color.DarkRed
        Me.butEmpUpdate.Image = CType(resources.GetObject("butEmpUpdate.Image"), System.Drawing.Image)
        Me.butEmpUpdate.Location = New System.Drawing.Point(680, 320)
        Me.butEmpUpdate.Name = "butEmpUpdate"
        Me.butEmpUpdate.TabIndex = 18
        Me.butEmpUpdate.Text = "UPDATE"
        '
        'butEmpSave
        '
        Me.butEmpSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butEmpSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmpSave.ForeColor = System.Drawing.Color.DarkRed
        Me.butEmpSave.Image = CType(resources.GetObject("butEmpSave.Image"), System.Drawing.Image)
        Me.butEmpSave.Location = New System.Drawing.Point(592, 320)
        Me.butEmpSave.Name = "butEmpSave"
        Me.butEmpSave.TabIndex = 17
        Me.butEmpSave.Text = "SAVE"
        '
        'butClose
        '
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.Image = CType(resources.GetObject("butClose.Image"), System.Drawing.Image)
        Me.butClose.Location = New System.Drawing.Point(960, 648)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(40, 40)
        Me.butClose.TabIndex = 35
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(18, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(414, 578)
        Me.Label15.TabIndex = 37
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Location = New System.Drawing.Point(464, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(536, 578)
        Me.Label16.TabIndex = 38
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Image = CType(resources.GetObject("Label17.Image"), System.Drawing.Image)
        Me.Label17.Location = New System.Drawing.Point(0, 696)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(168, 23)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Maple Plaza"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Image = CType(resources.GetObject("Label18.Image"), System.Drawing.Image)
        Me.Label18.Location = New System.Drawing.Point(168, 696)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(168, 23)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Enterprise Edition"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Image = CType(resources.GetObject("Label19.Image"), System.Drawing.Image)
        Me.Label19.Location = New System.Drawing.Point(336, 696)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(168, 23)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "Version 1"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Image = CType(resources.GetObject("Label20.Image"), System.Drawing.Image)
        Me.Label20.Location = New System.Drawing.Point(504, 696)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(168, 23)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "Developed by Sam Carter"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Image = CType(resources.GetObject("Label21.Image"), System.Drawing.Image)
        Me.Label21.Location = New System.Drawing.Point(672, 696)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(168, 23)
        Me.Label21.TabIndex = 43
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Image = CType(resources.GetObject("lblDate.Image"), System.Drawing.Image)
        Me.lblDate.Location = New System.Drawing.Point(840, 696)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(168, 23)
        Me.lblDate.TabIndex = 44
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Image = CType(resources.GetObject("Label23.Image"), System.Drawing.Image)
        Me.Label23.Location = New System.Drawing.Point(1008, 696)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 23)
        Me.Label23.TabIndex = 45
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'DataGrid2
        '
        Me.DataGrid2.AlternatingBackColor = System.Drawing.Color.Gainsboro
        Me.DataGrid2.BackColor = System.Drawing.Color.Gainsboro
        Me.DataGrid2.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.DataGrid2.CaptionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid2.CaptionVisible = False
        Me.DataGrid2.DataMember = ""
        Me.DataGrid2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DataGrid2.GridLineColor = System.Drawing.Color.Tan
        Me.DataGrid2.HeaderBackColor = System.Drawing.Color.IndianRed
        Me.DataGrid2.HeaderFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid2.HeaderForeColor = System.Drawing.Color.LawnGreen
        Me.DataGrid2.Location = New System.Drawing.Point(480, 360)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.PreferredColumnWidth = 90
        Me.DataGrid2.RowHeadersVisible = False
        Me.DataGrid2.Size = New System.Drawing.Size(504, 232)
        Me.DataGrid2.TabIndex = 46
        '
        'butGridEmpLoad
        '
        Me.butGridEmpLoad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butGridEmpLoad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butGridEmpLoad.ForeColor = System.Drawing.Color.DarkRed
        Me.butGridEmpLoad.Image = CType(resources.GetObject("butGridEmpLoad.Image"), System.Drawing.Image)
        Me.butGridEmpLoad.Location = New System.Drawing.Point(480, 600)
        Me.butGridEmpLoad.Name = "butGridEmpLoad"
        Me.butGridEmpLoad.TabIndex = 20
        Me.butGridEmpLoad.Text = "LOAD"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.Location = New System.Drawing.Point(32, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(392, 23)
        Me.Label22.TabIndex = 48
        Me.Label22.Text = "ITEM INFORMATION"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'butGridSave
        '
        Me.butGridSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butGridSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butGridSave.ForeColor = System.Drawing.Color.DarkRed
        Me.butGridSave.Image = CType(resources.GetObject("butGridSave.Image"), System.Drawing.Image)
        Me.butGridSave.Location = New System.Drawing.Point(120, 600)
        Me.butGridSave.Name = "butGridSave"
        Me.butGridSave.TabIndex = 8
        Me.butGridSave.Text = "SAVE"
        '
        'butGridUpdate
        '
        Me.butGridUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butGridUpdate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butGridUpdate.ForeColor = System.Drawing.Color.DarkRed
        Me.butGridUpdate.Image = CType(resources.GetObject("butGridUpdate.Image"), System.Drawing.Image)
        Me.butGridUpdate.Location = New System.Drawing.Point(208, 600)
        Me.butGridUpdate.Name = "butGridUpdate"
        Me.butGridUpdate.TabIndex = 9
        Me.butGridUpdate.Text = "UPDATE"
        '
        'butGridRemove
        '
        Me.butGridRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butGridRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butGridRemove.ForeColor = System.Drawing.Color.DarkRed
        Me.butGridRemove.Image = CType(resources.GetObject("butGridRemove.Image"), System.Drawing.Image)
        Me.butGridRemove.Location = New System.Drawing.Point(296, 600)
        Me.butGridRemove.Name = "butGridRemove"
        Me.butGridRemove.TabIndex = 10
        Me.butGridRemove.Text = "REMOVE"
        '
        'butGridEmpSave
        '
        Me.butGridEmpSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butGridEmpSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butGridEmpSave.ForeColor = System.Drawing.Color.DarkRed
        Me.butGridEmpSave.Image = CType(resources.GetObject("butGridEmpSave.Image"), System.Drawing.Image)
        Me.butGridEmpSave.Location = New System.Drawing.Point(568, 600)
        Me.butGridEmpSave.Name = "butGridEmpSave"
        Me.butGridEmpSave.TabIndex = 21
        Me.butGridEmpSave.Text = "SAVE"
        '
        'butGridEmpUpdate
        '
        Me.butGridEmpUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butGridEmpUpdate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butGridEmpUpdate.ForeColor = System.Drawing.Color.DarkRed
        Me.butGridEmpUpdate.Image = CType(resources.GetObject("butGridEmpUpdate.Image"), System.Drawing.Image)
        Me.butGridEmpUpdate.Location = New System.Drawing.Point(656, 600)
        Me.butGridEmpUpdate.Name = "butGridEmpUpdate"
        Me.butGridEmpUpdate.TabIndex = 22
        Me.butGridEmpUpdate.Text = "UPDATE"
        '
        'butGridEmpRemove
        '
        Me.butGridEmpRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butGridEmpRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butGridEmpRemove.ForeColor = System.Drawing.Color.DarkRed
        Me.butGridEmpRemove.Image = CType(resources.GetObject("butGridEmpRemove.Image"), System.Drawing.Image)
        Me.butGridEmpRemove.Location = New System.Drawing.Point(744, 600)
        Me.butGridEmpRemove.Name = "butGridEmpRemove"
        Me.butGridEmpRemove.TabIndex = 23
        Me.butGridEmpRemove.Text = "REMOVE"
        '
        'butEmpRemove
        '
        Me.butEmpRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butEmpRemove.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmpRemove.ForeColor = System.Drawing.Color.DarkRed
        Me.butEmpRemove.Image = CType(resources.GetObject("butEmpRemove.Image"), System.Drawing.Image)
        Me.butEmpRemove.Location = New System.Drawing.Point(768, 320)
        Me.butEmpRemove.Name = "butEmpRemove"
        Me.butEmpRemove.TabIndex = 19
        Me.butEmpRemove.Text = "REMOVE"
        '
        'butCII
        '
        Me.butCII.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butCII.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCII.ForeColor = System.Drawing.Color.MediumBlue
        Me.butCII.Image = CType(resources.GetObject("butCII.Image"), System.Drawing.Image)
        Me.butCII.Location = New System.Drawing.Point(32, 640)
        Me.butCII.Name = "butCII"
        Me.butCII.Size = New System.Drawing.Size(184, 23)
        Me.butCII.TabIndex = 24
        Me.butCII.Text = "Clear Item Information"
        '
        'butCombILoad
        '
        Me.butCombILoad.BackColor = System.Drawing.SystemColors.Control
        Me.butCombILoad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butCombILoad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCombILoad.ForeColor = System.Drawing.Color.DarkRed
        Me.butCombILoad.Image = CType(resources.GetObject("butCombILoad.Image"), System.Drawing.Image)
        Me.butCombILoad.Location = New System.Drawing.Point(360, 104)
        Me.butCombILoad.Name = "butCombILoad"
        Me.butCombILoad.Size = New System.Drawing.Size(16, 20)
        Me.butCombILoad.TabIndex = 26
        Me.butCombILoad.Text = "L"
        '
        'butCombELoad
        '
        Me.butCombELoad.BackColor = System.Drawing.SystemColors.Control
        Me.butCombELoad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butCombELoad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCombELoad.ForeColor = System.Drawing.Color.DarkRed
        Me.butCombELoad.Image = CType(resources.GetObject("butCombELoad.Image"), System.Drawing.Image)
        Me.butCombELoad.Location = New System.Drawing.Point(840, 104)
        Me.butCombELoad.Name = "butCombELoad"
        Me.butCombELoad.Size = New System.Drawing.Size(16, 20)
        Me.butCombELoad.TabIndex = 27
        Me.butCombELoad.Text = "L"
        '
        'butCEI
        '
        Me.butCEI.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butCEI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCEI.ForeColor = System.Drawing.Color.MediumBlue
        Me.butCEI.Image = CType(resources.GetObject("butCEI.Image"), System.Drawing.Image)
        Me.butCEI.Location = New System.Drawing.Point(480, 640)
        Me.butCEI.Name = "butCEI"
        Me.butCEI.Size = New System.Drawing.Size(184, 23)
        Me.butCEI.TabIndex = 25
        Me.butCEI.Text = "Clear Employee Information"
        '
        'ItmeEmpInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.butCEI)
        Me.Controls.Add(Me.butCombELoad)
        Me.Controls.Add(Me.butCombILoad)
        Me.Controls.Add(Me.butCII)
        Me.Controls.Add(Me.butEmpRemove)
        Me.Controls.Add(Me.butGridEmpRemove)
        Me.Controls.Add(Me.butGridEmpUpdate)
        Me.Controls.Add(Me.butGridEmpSave)
        Me.Controls.Add(Me.butGridRemove)
        Me.Controls.Add(Me.butGridUpdate)
        Me.Controls.Add(Me.butGridSave)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.butGridEmpLoad)
        Me.Controls.Add(Me.DataGrid2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butEmpSave)
        Me.Controls.Add(Me.butEmpUpdate)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtJoinDate)
        Me.Controls.Add(Me.txtSalary)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtMobile)
        Me.Controls.Add(Me.txtEmployeeName)
        Me.Controls.Add(Me.combEmployeeID)
        Me.Controls.Add(Me.butLoad)
        Me.Controls.Add(Me.combItemCode)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.butBrowse)
        Me.Controls.Add(Me.butRemove)
        Me.Controls.Add(Me.butUpdate)
        Me.Controls.Add(Me.butAdd)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSellPrice)
        Me.Controls.Add(Me.txtItemName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ItmeEmpInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ItmeEmpInfo"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
