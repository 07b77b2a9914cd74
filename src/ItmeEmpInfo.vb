' Keeps two tables, Item and Employee, in one .mdb database file reached through OLE DB, and
' offers two ways to edit them. In the single-record mode, a combo box picks a key, the matching
' row fills the text boxes and picture, and the Add, Update and Remove buttons each run one
' parameterized command. In the grid mode, a whole table is filled into DataGrid1 or DataGrid2,
' and the grid edits go back through an OleDbDataAdapter that is given a hand-built Insert, Update
' or Delete command. Each handler rebuilds the connection string and creates its own connection
' and command, storing them in shared fields that the next handler overwrites. The combo lists
' fill only when their load buttons are pressed, and the grid save, update and remove buttons stay
' disabled until the matching grid load button has run.
Option Strict Off
Option Explicit On 

Imports System.Data.OleDb
Public Class ItmeEmpInfo
    ''' <summary>
    ''' The connection string is rebuilt with the same text in every handler that touches the
    ''' database, so this field only holds whatever the last handler wrote.
    ''' </summary>
    Dim strCon As String
    Dim strSQL As String
    ''' <summary>
    ''' Each handler assigns a new connection here and never reuses an earlier one; the field just
    ''' carries it between lines within one handler.
    ''' </summary>
    Dim con As OleDbConnection
    ''' <summary>
    ''' Starts as the empty placeholder table from createTableSchemaItem, is replaced by the loaded
    ''' Item table in butLoad_Click, and is read back from DataGrid1.DataSource by the grid
    ''' handlers.
    ''' </summary>
    Dim tableItem As DataTable
    ''' <summary>
    ''' Follows the same life cycle as tableItem, using createTableSchemaEmp, butGridEmpLoad_Click
    ''' and DataGrid2.
    ''' </summary>
    Dim tableEmp As DataTable
    Dim dv As DataView
    Dim cmd As OleDbCommand
    ''' <summary>
    ''' A reader shared by the lookup and combo-fill handlers; each of them closes it before
    ''' returning on its normal path.
    ''' </summary>
    Dim dr As OleDbDataReader
    Dim da As OleDbDataAdapter
    Dim ds As DataSet

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before any handler or the
    ''' Load event touches them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows an image file in PictureBox1. Add and Update encode whatever image is in that box, so
    ''' this, or selecting an existing item, must come first. A cancelled dialog leaves the current
    ''' picture. Bitmap.FromFile keeps the file open for as long as the image lives.
    ''' </summary>
    Private Sub butBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBrowse.Click
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If (result = System.Windows.Forms.DialogResult.OK) Then
            Dim strFile As String = OpenFileDialog1.FileName
            Me.PictureBox1.Image = System.Drawing.Bitmap.FromFile(strFile)
        End If
    End Sub

    ''' <summary>
    ''' Validates the typed fields and inserts one Item row. The duplicate check only looks at the
    ''' codes already loaded into the combo by butCombILoad_Click, so with an empty list every code
    ''' passes, and any conflict is left to the database. For example, if the list holds "A1",
    ''' typing " A1 " trims to "A1" and is rejected.
    ''' </summary>
    Private Sub butAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAdd.Click
        Try
            Dim strICode As String = Me.combItemCode.Text.Trim
            If strICode.Length = 0 Then
                MsgBox("Enter ItemCode", MsgBoxStyle.OKOnly)
                Exit Sub
            ElseIf (combItemCode.Items.Contains(strICode)) Then
                MsgBox("ItemCode Already Exist. Type New ItemCode", MsgBoxStyle.OKOnly)
                Exit Sub
            End If

            ' Unlike the code, the name is not trimmed, so only a completely empty box is refused.
            Dim strIName As String = Me.txtItemName.Text
            If strIName.Length = 0 Then
                MsgBox("Enter ItemName", MsgBoxStyle.OKOnly)
                Exit Sub
            End If


            ' txtSellPrice_LostFocus empties the box when its text is not numeric, so a bad price
            ' normally arrives here as an empty string and is refused.
            Dim strSPrice As String = Me.txtSellPrice.Text
            If strSPrice.Length = 0 Then
                MsgBox("Enter SellPrice", MsgBoxStyle.OKOnly)
                Exit Sub
            End If

            strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
            strCon &= "Data Source=Item.mdb"

            ' OLE DB binds the ? placeholders by position, not by name, so the parameters below
            ' must be added in the same order as the column list.
            strSQL = "INSERT INTO Item" _
            & "(ItemCode, ItemName, SellPrice, Picture)" _
            & "VALUES (?, ?, ?, ?)"

            con = New OleDbConnection(strCon)
            cmd = New OleDbCommand(strSQL, con)

            ' The picture is re-encoded as JPEG into memory. If PictureBox1 holds no image, Image
            ' is Nothing, Save raises, and the General Error box appears before any SQL runs.
            Dim mstream As System.IO.MemoryStream = New System.IO.MemoryStream()
            Me.PictureBox1.Image.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' VB array bounds are inclusive, so Length - 1 gives exactly Length bytes: a
            ' 5,000-byte stream gives indices 0 to 4999. Save leaves the stream position at the
            ' end, so it is rewound before Read, which would otherwise copy nothing.
            Dim arrImage() As Byte = New Byte(mstream.Length - 1) {}
            mstream.Position = 0
            mstream.Read(arrImage, 0, mstream.Length)

            ' The sizes 10 and 25 cap the text sent for code and name. The price goes in as a
            ' string and is converted to Currency only when the command executes.
            cmd.Parameters.Add("ItemCode", OleDbType.VarChar, 10).Value = strICode
            cmd.Parameters.Add("ItemName", OleDbType.VarChar, 25).Value = strIName
            cmd.Parameters.Add("SellPrice", OleDbType.Currency, 10).Value = strSPrice
            cmd.Parameters.Add("Picture", OleDbType.VarBinary, arrImage.Length).Value = arrImage

            ' The connection stays open only for this one statement. The success message appears
            ' once ExecuteNonQuery returns, and its affected-row count is not used.
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            cmd.Dispose()
            con.Dispose()
            MsgBox("Save Successfull", MsgBoxStyle.OKOnly)
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds empty placeholder tables and Added-only views so both grids show their columns before
    ''' any data is loaded. The grid action buttons start disabled because their handlers convert
    ''' DataGrid.DataSource to a DataTable, and while the source is still a DataView that conversion
    ''' fails; the grid load buttons enable them.
    ''' </summary>
    Private Sub ItmeEmpInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        createTableSchemaItem()
        createViewsItem()
        createTableSchemaEmp()
        createViewsEmp()
        butGridSave.Enabled = False
        butGridUpdate.Enabled = False
        butGridRemove.Enabled = False
        butGridEmpSave.Enabled = False
        butGridEmpUpdate.Enabled = False
        butGridEmpRemove.Enabled = False
    End Sub
    
    ''' <summary>
    ''' A DataColumn created with only a name has the String type, so this table is four text
    ''' columns named like Item's columns. Unique = False is already the default.
    ''' </summary>
    Private Sub createTableSchemaItem()
        tableItem = New DataTable("ItemShow")

        Dim columnItemCode As New DataColumn("ItemCode")
        columnItemCode.Unique = False
        tableItem.Columns.Add(columnItemCode)

        Dim columnItemName As New DataColumn("ItemName")
        columnItemName.Unique = False
        tableItem.Columns.Add(columnItemName)

        Dim columnSellPrice As New DataColumn("SellPrice")
        columnSellPrice.Unique = False
        tableItem.Columns.Add(columnSellPrice)

        Dim columnPicture As New DataColumn("Picture")
        columnPicture.Unique = False
        tableItem.Columns.Add(columnPicture)

    End Sub
    Private Sub createViewsItem()

        ' An Added-only view shows just rows typed in since the table was created, so the grid
        ' starts empty. The shared dv field is reassigned for employees in createViewsEmp, so only
        ' DataGrid1 keeps this item view.
        dv = New DataView(tableItem, Nothing, Nothing, DataViewRowState.Added)
        Me.DataGrid1.DataSource = dv

    End Sub

    ''' <summary>
    ''' Mirrors the Employee columns as six text columns, so the employee grid shows headers before
    ''' any load.
    ''' </summary>
    Private Sub createTableSchemaEmp()
        tableEmp = New DataTable("EmployeeShow")

        Dim columnEmpCode As New DataColumn("EmployeeID")
        columnEmpCode.Unique = False
        tableEmp.Columns.Add(columnEmpCode)

        Dim columnEmpName As New DataColumn("EmployeeName")
        columnEmpName.Unique = False
        tableEmp.Columns.Add(columnEmpName)

        Dim columnEmpMobile As New DataColumn("Mobile")
        columnEmpMobile.Unique = False
        tableEmp.Columns.Add(columnEmpMobile)

        Dim columnEmpAddress As New DataColumn("Address")
        columnEmpAddress.Unique = False
        tableEmp.Columns.Add(columnEmpAddress)

        Dim columnEmpSalary As New DataColumn("Salary")
        columnEmpSalary.Unique = False
        tableEmp.Columns.Add(columnEmpSalary)

        Dim columnEmpJoinDate As New DataColumn("JoinDate")
        columnEmpJoinDate.Unique = False
        tableEmp.Columns.Add(columnEmpJoinDate)

    End Sub
    ''' <summary>
    ''' Works like createViewsItem, and this assignment replaces the item view in the shared dv
    ''' field.
    ''' </summary>
    Private Sub createViewsEmp()

        dv = New DataView(tableEmp, Nothing, Nothing, DataViewRowState.Added)
        Me.DataGrid2.DataSource = dv

    End Sub

    ''' <summary>
    ''' The adapter is given the connection string, not con, so Fill opens and closes its own
    ''' connection; con is never opened here, which makes its Close a no-op. Filled rows are left
    ''' Unchanged, so a later da.Update sends only rows edited after loading. The grid now shows
    ''' every Item row instead of the Added-only view.
    ''' </summary>
    Private Sub butLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butLoad.Click
        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"
        con = New OleDbConnection(strCon)
        strSQL = "select * from Item"
        tableItem = New DataTable("Item")
        da = New OleDbDataAdapter(strSQL, strCon)
        da.Fill(tableItem)
        DataGrid1.DataSource = tableItem
        con.Close()
        butGridSave.Enabled = True
        butGridUpdate.Enabled = True
        butGridRemove.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads the selected code's row into the text boxes and picture box, then switches the buttons
    ''' to edit mode.
    ''' </summary>
    Private Sub combItemCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combItemCode.SelectedIndexChanged
        Dim strICode As String = combItemCode.SelectedItem

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        ' crating connector
        'SQL string is created
        strSQL = "SELECT ItemCode, ItemName, SellPrice, Picture FROM Item " _
        & "WHERE ItemCode = ?"

        con = New OleDbConnection(strCon)
        cmd = New OleDbCommand(strSQL, con)
        ' If nothing is selected, SelectedItem is Nothing, and the If operator substitutes an
        ' empty string so the parameter never holds Nothing.
        cmd.Parameters.AddWithValue("ItemCode", If(strICode, ""))

        con.Open()
        ' SingleRow asks the provider for at most one row; the code reads only the first row in
        ' any case.
        dr = cmd.ExecuteReader(CommandBehavior.SingleRow)
        Try
            If dr.Read Then
                ' GetString raises on a null column. The General Error handler catches that, and
                ' the fields after it keep their earlier values.
                txtItemName.Text = dr.GetString(1)

                ' The price is shown as stored, cents included, so Update writes it back unchanged.
                txtSellPrice.Text = dr.GetDecimal(2)

                ' pictureBox Code here
                Dim lngImageLength As Long
                ' Called with a Nothing buffer, GetBytes returns the field's total length. The
                ' second call then copies that many bytes: for 12,345 bytes, the array holds
                ' indices 0 to 12344. The MemoryStream is not disposed because a Bitmap built from
                ' a stream needs that stream for as long as the image exists.
                lngImageLength = dr.GetBytes(3, 0, Nothing, 0, Integer.MaxValue)
                Dim arrImage() As Byte = New Byte(lngImageLength - 1) {}
                dr.GetBytes(3, 0, arrImage, 0, arrImage.Length)
                Dim mstream As New System.IO.MemoryStream(arrImage)
                PictureBox1.Image = Bitmap.FromStream(mstream)
            End If

            ' End pictureBox Code here
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
        ' The cleanup sits after the Try block, so it runs both after success and after a caught
        ' read error.
        dr.Close()
        cmd.Dispose()
        con.Close()
        con.Dispose()

        ' Selecting an existing code enables Update and Remove and disables Add;
        ' combItemCode_TextChanged reverses this once the user types.
        butAdd.Enabled = False
        butUpdate.Enabled = True
        butRemove.Enabled = True
    End Sub

    Private Sub combItemCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combItemCode.TextChanged
        butAdd.Enabled = True
        butUpdate.Enabled = False
        butRemove.Enabled = False
    End Sub


    ''' <summary>
    ''' DateTime.Now is turned into text by the implicit conversion that Option Strict Off allows,
    ''' so the shown format follows the current culture.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblDate.Text = DateTime.Now
    End Sub

    ''' <summary>
    ''' IsNumeric accepts "12.50" and rejects "abc". It also returns False for an empty string, so
    ''' leaving the box empty shows this message as well.
    ''' </summary>
    Private Sub txtSellPrice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSellPrice.LostFocus
        If Not IsNumeric(txtSellPrice.Text) Then
            MsgBox("Invalid SellPrice", MsgBoxStyle.OKOnly)
            txtSellPrice.Text = ""
        End If
    End Sub

    ' 11111111111 ///// Single Insertion- fullset deletion, updation and insertion
    Private Sub butUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butUpdate.Click
        Dim strICode As String = combItemCode.SelectedItem
        Dim strIName As String = txtItemName.Text
        Dim strSPrice As String = txtSellPrice.Text

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"


        Try
            strSQL = "UPDATE Item " _
            & " SET  " _
            & "ItemName = ?, " _
            & " SellPrice = ?, " _
            & " Picture = ? " _
            & " WHERE " _
            & " ItemCode = ?"

            con = New OleDbConnection(strCon)
            cmd = New OleDbCommand(strSQL, con)
            Dim mstream As System.IO.MemoryStream = New System.IO.MemoryStream()
            ' The picture is always rewritten from PictureBox1, so updating an item requires an
            ' image in that box.
            Me.PictureBox1.Image.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)
            Dim arrImage() As Byte = New Byte(mstream.Length - 1) {}
            mstream.Position = 0
            mstream.Read(arrImage, 0, mstream.Length)
            cmd.Parameters.Add("ItemName", OleDbType.VarChar, 25).Value = strIName
            cmd.Parameters.Add("SellPrice", OleDbType.Currency, 10).Value = strSPrice
            cmd.Parameters.Add("Picture", OleDbType.VarBinary, arrImage.Length).Value = arrImage
            cmd.Parameters.Add("ItemCode", OleDbType.VarChar, 10).Value = strICode

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            cmd.Dispose()
            con.Dispose()
            MsgBox("Update Successfull")
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected item by code. Only the first parameter lines up with the single ? in
    ''' the DELETE, so ItemCode must stay first in the list.
    ''' </summary>
    Private Sub butRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRemove.Click
        Dim strICode As String = combItemCode.SelectedItem
        Dim strIName As String = txtItemName.Text
        Dim strSPrice As String = txtSellPrice.Text

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        ' crating connector

        Try

            'SQL string is created
            strSQL = "DELETE FROM Item " _
            & " WHERE " _
            & " ItemCode = ?"
            con = New OleDbConnection(strCon)
            cmd = New OleDbCommand(strSQL, con)

            Dim mstream As System.IO.MemoryStream = New System.IO.MemoryStream()
            ' The picture is encoded here as in Add, so a missing image raises before the DELETE
            ' runs.
            Me.PictureBox1.Image.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)
            Dim arrImage() As Byte = New Byte(mstream.Length - 1) {}
            mstream.Position = 0
            mstream.Read(arrImage, 0, mstream.Length)

            cmd.Parameters.Add("ItemCode", OleDbType.VarChar, 10).Value = strICode
            cmd.Parameters.Add("ItemName", OleDbType.VarChar, 25).Value = strIName
            cmd.Parameters.Add("SellPrice", OleDbType.Currency, 10).Value = strSPrice
            cmd.Parameters.Add("Picture", OleDbType.VarBinary, arrImage.Length).Value = arrImage

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            cmd.Dispose()
            con.Dispose()
            ' Setting combItemCode.Text fires combItemCode_TextChanged, which returns the buttons
            ' to add mode. The deleted code stays in the combo list until butCombILoad_Click
            ' reloads it, so butAdd_Click still treats that code as a duplicate.
            combItemCode.Text = ""
            txtItemName.Text = ""
            txtSellPrice.Text = ""
            PictureBox1.Image = Nothing
            MsgBox("Remove Successfull")
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub
    ' END 11111111111


    ' START for Grid Cntl Block
    Private Sub butGridSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGridSave.Click

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        strSQL = "INSERT INTO Item" _
        & "(ItemCode, ItemName, SellPrice, Picture)" _
        & "VALUES (?, ?, ?, ?)"

        con = New OleDbConnection(strCon)
        cmd = New OleDbCommand(strSQL, con)
        Dim param As OleDbParameter
        param = New OleDbParameter("ICode", OleDbType.VarChar)
        param.SourceColumn = "ItemCode"
        cmd.Parameters.Add(param)
        param = New OleDbParameter("IName", OleDbType.VarChar)
        param.SourceColumn = "ItemName"
        cmd.Parameters.Add(param)
        param = New OleDbParameter("SPrice", OleDbType.Currency)
        param.SourceColumn = "SellPrice"
        cmd.Parameters.Add(param)
        param = New OleDbParameter("IPicture", OleDbType.VarBinary)
        param.SourceColumn = "Picture"
        cmd.Parameters.Add(param)
        da = New OleDbDataAdapter

        da.InsertCommand = cmd

        ' The late-bound conversion works only after butLoad_Click has made the grid's source a
        ' DataTable. Rows that insert successfully are accepted by the adapter, so pressing Save
        ' again does not insert them twice.
        tableItem = DataGrid1.DataSource

        ' Opening the connection first makes the adapter use it as is and leave it open, so all
        ' the row commands share one connection until the Close below.
        con.Open()
        Try
            da.Update(tableItem)
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
        con.Close()
    End Sub

    ''' <summary>
    ''' Clear removes every row outright instead of marking it Deleted, so nothing reaches the
    ''' database afterwards. Blanking combItemCode.Text also fires its TextChanged handler, which
    ''' switches back to add mode.
    ''' </summary>
    Private Sub ClearItemInfo(ByVal m_dt As DataTable)
        tableItem.Clear()
        combItemCode.Text = ""
        txtItemName.Text = ""
        txtSellPrice.Text = ""
        PictureBox1.Image = Nothing
    End Sub

    Private Sub butCII_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCII.Click
        ClearItemInfo(tableItem)
    End Sub


    ''' <summary>
    ''' Writes grid edits back with an optimistic check. Parameters 0 and 1 carry the edited values,
    ''' and 2 to 4 carry the values as loaded, in placeholder order. For example, changing (A1, Pen,
    ''' 2.50) to name Pencil sends SET ItemName='Pencil', SellPrice=2.50 WHERE ItemCode='A1' AND
    ''' ItemName='Pen' AND SellPrice=2.50. A row changed elsewhere since loading matches nothing,
    ''' and the adapter raises a concurrency exception into the General Error box.
    ''' </summary>
    Private Sub butGridUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGridUpdate.Click

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        strSQL = "UPDATE Item " _
        & " SET  " _
        & "ItemName = ?, " _
        & " SellPrice = ? " _
        & " WHERE " _
        & " ItemCode = ? " _
        & " AND ItemName = ? " _
        & " AND SellPrice = ?"

        con = New OleDbConnection(strCon)
        cmd = New OleDbCommand(strSQL, con)

        cmd.Parameters.Add("newIName", OleDbType.VarChar, 25, "ItemName")
        cmd.Parameters.Add("newSPrice", OleDbType.Currency, 10, "SellPrice")

        ' ItemCode appears only in the WHERE clause, using its original value, so an edit to the
        ' code in the grid is never written.
        cmd.Parameters.Add("oldICode", OleDbType.VarChar, 10, "ItemCode")
        cmd.Parameters(2).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldIName", OleDbType.VarChar, 25, "ItemName")
        cmd.Parameters(3).SourceVersion = DataRowVersion.Original

        ' In SQL, = never matches a null, so a row whose name or price was null when loaded can
        ' never be updated this way.
        cmd.Parameters.Add("oldSPrice", OleDbType.Currency, 10, "SellPrice")
        cmd.Parameters(4).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldIPicture", OleDbType.VarBinary, 204, "Picture")
        cmd.Parameters(5).SourceVersion = DataRowVersion.Original

        da = New OleDbDataAdapter
        da.UpdateCommand = cmd
        tableItem = DataGrid1.DataSource
        con.Open()
        Try
            da.Update(tableItem)
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
        con.Close()

    End Sub

    ''' <summary>
    ''' Deletes the grid rows marked Deleted, matching every column including Picture by its
    ''' original value. Original is the only version a deleted row still has, and reading its
    ''' current values would raise.
    ''' </summary>
    Private Sub butGridRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGridRemove.Click

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        strSQL = "DELETE FROM Item " _
        & " WHERE " _
        & " ItemCode = ? " _
        & " AND ItemName = ? " _
        & " AND SellPrice = ?" _
        & "  AND Picture = ?"

        con = New OleDbConnection(strCon)
        cmd = New OleDbCommand(strSQL, con)

        cmd.Parameters.Add("oldICode", OleDbType.VarChar, 10, "ItemCode")
        cmd.Parameters(0).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldIName", OleDbType.VarChar, 25, "ItemName")
        cmd.Parameters(1).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldSPrice", OleDbType.Currency, 10, "SellPrice")
        cmd.Parameters(2).SourceVersion = DataRowVersion.Original

        ' A row whose picture is null never satisfies Picture = ?, so removing it leads to the
        ' same concurrency error as an update that matches nothing.
        cmd.Parameters.Add("oldIPicture", OleDbType.VarBinary, 0, "Picture")
        cmd.Parameters(3).SourceVersion = DataRowVersion.Original

        da = New OleDbDataAdapter
        da.DeleteCommand = cmd
        tableItem = DataGrid1.DataSource
        con.Open()
        Try
            da.Update(tableItem)
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
        con.Close()

    End Sub
    ' END for GridCntlBlock   

    Private Sub butEmpSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butEmpSave.Click
        Dim strEID As String = Me.combEmployeeID.Text.Trim
        If strEID.Length = 0 Then
            MsgBox("Enter EmployeeID", MsgBoxStyle.OKOnly)
            Exit Sub
        ElseIf (combEmployeeID.Items.Contains(strEID)) Then
            MsgBox("EmployeeID Already Exist. Type New ItemCode", MsgBoxStyle.OKOnly)
            Exit Sub
        End If

        Dim strEName As String = Me.txtEmployeeName.Text
        If strEName.Length = 0 Then
            MsgBox("Enter EmployeeName", MsgBoxStyle.OKOnly)
            Exit Sub
        End If

        Dim strEMobile As String = Me.txtMobile.Text
        Dim strEAddress As String = Me.txtAddress.Text

        Dim strESalary As String = Me.txtSalary.Text
        ' The text is converted to Date when the command runs, inside the Try block below, using
        ' the current culture's date format.
        Dim strEJoinDate As String = Me.txtJoinDate.Text

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        Try
            strSQL = "INSERT INTO Employee" _
            & "(EmployeeID, EmployeeName, Mobile, Address, Salary, JoinDate)" _
            & "VALUES (?, ?, ?, ?, ?, ?)"

            con = New OleDbConnection(strCon)
            cmd = New OleDbCommand(strSQL, con)

            ' The sizes 11 and 80 cap the mobile and address text. The order of these parameters
            ' must follow the column list in the INSERT.
            cmd.Parameters.Add("EmployeeID", OleDbType.VarChar, 10).Value = strEID
            cmd.Parameters.Add("EmployeeName", OleDbType.VarChar, 25).Value = strEName
            cmd.Parameters.Add("Mobile", OleDbType.VarChar, 11).Value = strEMobile
            cmd.Parameters.Add("Address", OleDbType.VarChar, 80).Value = strEAddress
            cmd.Parameters.Add("Salary", OleDbType.Currency, 10).Value = strESalary
            cmd.Parameters.Add("JoinDate", OleDbType.Date, 8).Value = strEJoinDate

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            cmd.Dispose()
            con.Dispose()
            MsgBox("Save Successfull", MsgBoxStyle.OKOnly)

        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
    End Sub

    ''' <summary>
    ''' The employee is identified by SelectedItem. The five SET values go first and the ID last,
    ''' matching the placeholder order.
    ''' </summary>
    Private Sub butEmpUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butEmpUpdate.Click
        Dim strEID As String = combEmployeeID.SelectedItem
        Dim strEName As String = Me.txtEmployeeName.Text
        Dim strEMobile As String = Me.txtMobile.Text
        Dim strEAddress As String = Me.txtAddress.Text
        Dim strESalary As String = Me.txtSalary.Text
        Dim strEJoinDate As String = Me.txtJoinDate.Text

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        ' crating connector
        'SQL string is created

        Try
            strSQL = "UPDATE Employee " _
            & " SET  " _
            & "EmployeeName = ?, " _
            & " Mobile = ?, " _
            & " Address = ?, " _
            & " Salary = ?, " _
            & " JoinDate = ? " _
            & " WHERE " _
            & " EmployeeID = ?"

            con = New OleDbConnection(strCon)
            cmd = New OleDbCommand(strSQL, con)

            cmd.Parameters.Add("EmployeeName", OleDbType.VarChar, 25).Value = strEName
            cmd.Parameters.Add("Mobile", OleDbType.VarChar, 11).Value = strEMobile
            cmd.Parameters.Add("Address", OleDbType.VarChar, 80).Value = strEAddress
            cmd.Parameters.Add("Salary", OleDbType.Currency, 10).Value = strESalary
            cmd.Parameters.Add("JoinDate", OleDbType.Date, 8).Value = strEJoinDate
            cmd.Parameters.Add("EmployeeID", OleDbType.VarChar, 10).Value = strEID

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            cmd.Dispose()
            con.Dispose()
            MsgBox("Update Successfull", MsgBoxStyle.OKOnly)

        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Fills the employee text boxes from the selected ID. As in the item lookup, a null text
    ''' column makes GetString raise, so the fields after it keep their old values.
    ''' </summary>
    Private Sub combEmployeeID_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combEmployeeID.SelectedIndexChanged
        Dim strEID As String = combEmployeeID.SelectedItem

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        ' crating connector

        'SQL string is created
        strSQL = "SELECT EmployeeID, EmployeeName, Mobile, Address, Salary, JoinDate FROM Employee " _
        & "WHERE EmployeeID = ?"

        con = New OleDbConnection(strCon)
        cmd = New OleDbCommand(strSQL, con)
        ' The If operator turns a Nothing selection into an empty string, so the parameter never
        ' holds Nothing.
        cmd.Parameters.AddWithValue("EmployeeID", If(strEID, ""))

        con.Open()
        dr = cmd.ExecuteReader(CommandBehavior.SingleRow)

        Try
            If dr.Read Then
                txtEmployeeName.Text = dr.GetString(1)

                txtMobile.Text = dr.GetString(2)

                txtAddress.Text = dr.GetString(3)

                ' The salary is shown as stored, cents included, as the item price is.
                txtSalary.Text = dr.GetDecimal(4)

                ' The implicit Date-to-String conversion shows a date whose time is midnight
                ' without a time part, in the current culture's format.
                txtJoinDate.Text = dr.GetDateTime(5)
            End If
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

        dr.Close()
        cmd.Dispose()
        con.Close()
        con.Dispose()

        ' Picking an existing ID switches to edit mode; combEmployeeID_TextChanged switches back
        ' when the user types.
        butEmpSave.Enabled = False
        butEmpUpdate.Enabled = True
        butEmpRemove.Enabled = True

    End Sub

    ''' <summary>
    ''' Only the first parameter binds to the single ? in this DELETE, so EmployeeID must stay
    ''' first. Clearing combEmployeeID.Text afterwards fires its TextChanged handler, which returns
    ''' the buttons to save mode.
    ''' </summary>
    Private Sub butEmpRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butEmpRemove.Click
        Dim strEID As String = combEmployeeID.SelectedItem
        Dim strEName As String = Me.txtEmployeeName.Text
        Dim strEMobile As String = Me.txtMobile.Text
        Dim strEAddress As String = Me.txtAddress.Text
        Dim strESalary As String = Me.txtSalary.Text
        Dim strEJoinDate As String = Me.txtJoinDate.Text

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"


        Try
            strSQL = "DELETE FROM Employee " _
        & " WHERE " _
        & " EmployeeID = ?"
            con = New OleDbConnection(strCon)
            cmd = New OleDbCommand(strSQL, con)

            cmd.Parameters.Add("EmployeeID", OleDbType.VarChar, 10).Value = strEID
            cmd.Parameters.Add("EmployeeName", OleDbType.VarChar, 25).Value = strEName
            cmd.Parameters.Add("Mobile", OleDbType.VarChar, 11).Value = strEMobile
            cmd.Parameters.Add("Address", OleDbType.VarChar, 80).Value = strEAddress
            cmd.Parameters.Add("Salary", OleDbType.Currency, 10).Value = strESalary
            cmd.Parameters.Add("JoinDate", OleDbType.Date, 8).Value = strEJoinDate

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            cmd.Dispose()
            con.Dispose()
            combEmployeeID.Text = ""
            txtEmployeeName.Text = ""
            txtMobile.Text = ""
            txtAddress.Text = ""
            txtSalary.Text = ""
            txtJoinDate.Text = ""
            MsgBox("Remove Successfull")
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try

    End Sub

    Private Sub combItemCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles combItemCode.Click
    End Sub

    ''' <summary>
    ''' Clears the combo before filling it, so pressing the button again does not duplicate codes.
    ''' The raw column values are stored as items, and the duplicate check in butAdd_Click compares
    ''' typed text against them.
    ''' </summary>
    Private Sub butCombILoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCombILoad.Click

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        Dim strIC As String = "select ItemCode from Item "

        con = New OleDbConnection(strCon)
        cmd = New OleDbCommand(strIC, con)


        con.Open()

        dr = cmd.ExecuteReader()
        combItemCode.Items.Clear()
        Do While dr.Read
            combItemCode.Items.Add(dr(0))
        Loop

        dr.Close()
        con.Close()

        cmd.Dispose()
        con.Dispose()
    End Sub

    ''' <summary>
    ''' The query selects every column but only reads column 0, so this depends on EmployeeID being
    ''' the first column of the Employee table.
    ''' </summary>
    Private Sub butCombELoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCombELoad.Click


        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"


        Dim strEI As String = "select * from Employee "
        con = New OleDbConnection(strCon)
        cmd = New OleDbCommand(strEI, con)

        con.Open()

        dr = cmd.ExecuteReader()
        combEmployeeID.Items.Clear()

        Do While dr.Read
            combEmployeeID.Items.Add(dr(0))
        Loop

        dr.Close()
        con.Close()

        cmd.Dispose()
        con.Dispose()
    End Sub

    ''' <summary>
    ''' Works like butLoad_Click for employees: the adapter opens its own connection, the rows load
    ''' as Unchanged, and the three grid action buttons become enabled.
    ''' </summary>
    Private Sub butGridEmpLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGridEmpLoad.Click
        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"
        con = New OleDbConnection(strCon)
        strSQL = "select * from Employee"
        tableEmp = New DataTable("Employee")
        da = New OleDbDataAdapter(strSQL, strCon)
        da.Fill(tableEmp)
        DataGrid2.DataSource = tableEmp
        con.Close()
        butGridEmpSave.Enabled = True
        butGridEmpUpdate.Enabled = True
        butGridEmpRemove.Enabled = True
    End Sub


    ''' <summary>
    ''' Inserts the grid's Added employee rows, with parameters bound by SourceColumn in the
    ''' INSERT's column order. As with items, only InsertCommand is set, so edited or deleted rows
    ''' stop the batch with an error.
    ''' </summary>
    Private Sub butGridEmpSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGridEmpSave.Click

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        strSQL = "INSERT INTO Employee" _
        & "(EmployeeID, EmployeeName, Mobile, Address, Salary, JoinDate)" _
        & "VALUES (?, ?, ?, ?, ?, ?)"

        con = New OleDbConnection(strCon)
        cmd = New OleDbCommand(strSQL, con)

        Dim param As OleDbParameter
        param = New OleDbParameter("EID", OleDbType.VarChar)
        param.SourceColumn = "EmployeeID"
        cmd.Parameters.Add(param)
        param = New OleDbParameter("EName", OleDbType.VarChar)
        param.SourceColumn = "EmployeeName"
        cmd.Parameters.Add(param)
        param = New OleDbParameter("EMobile", OleDbType.VarChar)
        param.SourceColumn = "Mobile"
        cmd.Parameters.Add(param)
        param = New OleDbParameter("EAddress", OleDbType.VarChar)
        param.SourceColumn = "Address"
        cmd.Parameters.Add(param)
        param = New OleDbParameter("ESalary", OleDbType.Currency)
        param.SourceColumn = "Salary"
        cmd.Parameters.Add(param)
        param = New OleDbParameter("EJoinDate", OleDbType.Date)
        param.SourceColumn = "JoinDate"
        cmd.Parameters.Add(param)

        da = New OleDbDataAdapter
        da.InsertCommand = cmd

        ' The late-bound conversion needs butGridEmpLoad_Click to have set DataGrid2's source to a
        ' DataTable.
        tableEmp = DataGrid2.DataSource

        con.Open()
        Try
            da.Update(tableEmp)
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
        con.Close()

    End Sub

    ''' <summary>
    ''' Parameters 0 to 4 carry the edited values, and 5 to 10 carry the loaded values that the
    ''' WHERE clause compares. For example, changing only Mobile sends all five current values, but
    ''' it matches only the row whose six stored columns still equal what was loaded. A null in any
    ''' of these columns never matches, and the adapter then raises a concurrency exception.
    ''' </summary>
    Private Sub butGridEmpUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGridEmpUpdate.Click

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        strSQL = "UPDATE Employee " _
        & " SET  " _
        & "EmployeeName = ?, " _
        & " Mobile = ?, " _
        & " Address = ?, " _
        & " Salary = ?, " _
        & " JoinDate = ? " _
        & " WHERE " _
        & " EmployeeID = ? " _
        & " AND EmployeeName = ? " _
        & " AND Mobile = ?" _
        & "  AND Address = ?" _
        & "  AND Salary = ?" _
        & "  AND JoinDate = ?"

        con = New OleDbConnection(strCon)
        cmd = New OleDbCommand(strSQL, con)

        cmd.Parameters.Add("newEName", OleDbType.VarChar, 25, "EmployeeName")
        cmd.Parameters.Add("newEMobile", OleDbType.VarChar, 11, "Mobile")
        cmd.Parameters.Add("newEAddress", OleDbType.VarChar, 80, "Address")
        cmd.Parameters.Add("newESalary", OleDbType.Currency, 10, "Salary")
        cmd.Parameters.Add("newEJoinDate", OleDbType.Date, 8, "JoinDate")

        ' EmployeeID is used only with its original value, so an ID edited in the grid is not
        ' written back.
        cmd.Parameters.Add("oldEID", OleDbType.VarChar, 10, "EmployeeID")
        cmd.Parameters(5).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldEName", OleDbType.VarChar, 25, "EmployeeName")
        cmd.Parameters(6).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldEMobile", OleDbType.VarChar, 11, "Mobile")
        cmd.Parameters(7).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldEAddress", OleDbType.VarChar, 80, "Address")
        cmd.Parameters(8).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldESalary", OleDbType.Currency, 10, "Salary")
        cmd.Parameters(9).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldEJoinDate", OleDbType.Date, 8, "JoinDate")
        cmd.Parameters(10).SourceVersion = DataRowVersion.Original

        da = New OleDbDataAdapter
        da.UpdateCommand = cmd
        tableEmp = DataGrid2.DataSource
        con.Open()
        Try
            da.Update(tableEmp)
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
        con.Close()

    End Sub

    ''' <summary>
    ''' Every parameter reads the Original version because it is the only version a Deleted row
    ''' keeps. All six columns must still match the loaded values, or the adapter raises a
    ''' concurrency exception for that row.
    ''' </summary>
    Private Sub butGridEmpRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGridEmpRemove.Click

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;"
        strCon &= "Data Source=Item.mdb"

        strSQL = "DELETE FROM Employee " _
        & " WHERE " _
        & " EmployeeID = ? " _
        & " AND EmployeeName = ? " _
        & " AND Mobile = ?" _
        & "  AND Address = ?" _
        & "  AND Salary = ?" _
        & "  AND JoinDate = ?"

        con = New OleDbConnection(strCon)
        cmd = New OleDbCommand(strSQL, con)

        cmd.Parameters.Add("oldEID", OleDbType.VarChar, 50, "EmployeeID")
        cmd.Parameters(0).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldEName", OleDbType.VarChar, 50, "EmployeeName")
        cmd.Parameters(1).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldEMobile", OleDbType.VarChar, 50, "Mobile")
        cmd.Parameters(2).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldEAddress", OleDbType.VarChar, 80, "Address")
        cmd.Parameters(3).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldESalary", OleDbType.Currency, 10, "Salary")
        cmd.Parameters(4).SourceVersion = DataRowVersion.Original

        cmd.Parameters.Add("oldEJoinDate", OleDbType.Date, 8, "JoinDate")
        cmd.Parameters(5).SourceVersion = DataRowVersion.Original

        da = New OleDbDataAdapter

        da.DeleteCommand = cmd
        tableEmp = DataGrid2.DataSource
        con.Open()
        Try
            da.Update(tableEmp)
        Catch ex As OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "OleDB Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "General Error")
        End Try
        con.Close()

    End Sub

    ''' <summary>
    ''' Like ClearItemInfo, this removes rows from the field tableEmp outright, without marking them
    ''' Deleted, and blanking the combo text fires the handler that restores save mode.
    ''' </summary>
    Private Sub ClearEmpInfo(ByVal m_dt As DataTable)
        tableEmp.Clear()
        combEmployeeID.Text = ""
        txtEmployeeName.Text = ""
        txtMobile.Text = ""
        txtAddress.Text = ""
        txtSalary.Text = ""
        txtJoinDate.Text = ""
    End Sub

    Private Sub butCEI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCEI.Click
        ClearEmpInfo(tableEmp)
    End Sub

    ''' <summary>
    ''' Typing in the combo means a new ID may be entered, so Save is enabled and Update and Remove
    ''' wait for a selection from the list.
    ''' </summary>
    Private Sub combEmployeeID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combEmployeeID.TextChanged
        butEmpSave.Enabled = True
        butEmpUpdate.Enabled = False
        butEmpRemove.Enabled = False
    End Sub

End Class
