''' <summary>
''' Drives the employee half of ItmeEmpInfo through its fields and buttons inside a fresh Bench per
''' test, then checks the boxes the form raised and the rows left in Item.mdb. Save fills the six
''' employee fields and clicks SAVE, so every test stores rows as a user would, and Fields reads the
''' same six back in that order.
''' </summary>
Public Class EmployeeTests
    ''' <summary>Fills the employee fields and clicks SAVE.</summary>
    Friend Shared Sub Save(ByVal bench As Bench, ByVal id As String, ByVal name As String, Optional ByVal salary As String = "2500", _
                            Optional ByVal joinDate As String = "2020-01-05")
        bench.Form.combEmployeeID.Text = id
        bench.Form.txtEmployeeName.Text = name
        bench.Form.txtMobile.Text = "07700900123"
        bench.Form.txtAddress.Text = "1 High Street"
        bench.Form.txtSalary.Text = salary
        bench.Form.txtJoinDate.Text = joinDate
        bench.Form.butEmpSave.PerformClick()
    End Sub

    Private Shared Function Fields(ByVal form As ItmeEmpInfo) As String()
        Return {form.combEmployeeID.Text, form.txtEmployeeName.Text, form.txtMobile.Text, form.txtAddress.Text, _
                form.txtSalary.Text, form.txtJoinDate.Text}
    End Function

    <Fact>
    Public Sub SaveStoresTheEmployee()
        Using bench As New Bench()
            Save(bench, "E1", "Ann Lee", "2500.25")

            ' Boxes holds "caption: message" for every box answered, so this single entry means
            ' the save raised nothing else.
            Assert.Equal({"DraleTia: Save Successfull"}, bench.Boxes)
            Dim row = bench.Query("SELECT * FROM Employee").Single()
            Assert.Equal({"E1", "Ann Lee", "07700900123", "1 High Street"}, row.Take(4))
            Assert.Equal(2500.25D, Convert.ToDecimal(row(4)))
            Assert.Equal(#1/5/2020#, Convert.ToDateTime(row(5)))
        End Using
    End Sub

    <Fact>
    Public Sub SaveRefusesMissingOrWrongFields()
        Using bench As New Bench()
            ' An ID of spaces alone counts as missing, as the first expected box shows; the next
            ' four calls each fail on one field: empty name, salary "much", empty join date, join
            ' date "someday".
            Save(bench, " ", "Ann Lee")
            Save(bench, "E1", "")
            Save(bench, "E1", "Ann Lee", "much")
            Save(bench, "E1", "Ann Lee", joinDate:="")
            Save(bench, "E1", "Ann Lee", joinDate:="someday")
            Assert.Equal({"DraleTia: Enter EmployeeID", "DraleTia: Enter EmployeeName"}, bench.Boxes.Take(2))
            ' The last three refusals surface as the form's general error box, and none of the
            ' five stores a row.
            Assert.All(bench.Boxes.Skip(2), Sub(box) Assert.StartsWith("General Error: ", box))
            Assert.Empty(bench.Query("SELECT * FROM Employee"))

            Save(bench, "E1", "Ann Lee")
            ' Boxes 0 to 4 are the refusals and 5 the success, so this second save of E1 gives box
            ' 6, the engine refusing the duplicate ID.
            Save(bench, "E1", "Bob Hart")
            bench.Form.combEmployeeID.Items.Add("E1")
            ' Once E1 is listed, the padded " E1 " is expected to match it and be refused before
            ' reaching the database, as box 7.
            Save(bench, " E1 ", "Cy Moss")
            Assert.StartsWith("OleDB Error: ", bench.Boxes(6))
            Assert.Equal("DraleTia: EmployeeID Already Exist. Type New ItemCode", bench.Boxes(7))
            Assert.Equal("Ann Lee", bench.Query("SELECT EmployeeName FROM Employee").Single()(0))
        End Using
    End Sub

    <Fact>
    Public Sub LoadListsEveryStoredID()
        Using bench As New Bench()
            Save(bench, "E2", "Ann Lee")
            Save(bench, "E1", "Bob Hart")
            bench.Form.butCombELoad.PerformClick()

            Assert.Equal({"E1", "E2"}, bench.Form.combEmployeeID.Items.Cast(Of String)().OrderBy(Function(id) id))
        End Using
    End Sub

    <Fact>
    Public Sub PickingAnIDFillsTheFieldsAndTypingTurnsTheButtonsBack()
        Using bench As New Bench()
            Save(bench, "E1", "Ann Lee", "2501.5")
            bench.Form.butCEI.PerformClick()
            bench.Form.butCombELoad.PerformClick()
            bench.Form.combEmployeeID.SelectedIndex = 0

            Assert.Equal({"E1", "Ann Lee", "07700900123", "1 High Street", "2501.5"}, Fields(bench.Form).Take(5))
            ' The date is parsed rather than compared as text, so whatever format the form writes
            ' it in passes.
            Assert.Equal(#1/5/2020#, Date.Parse(bench.Form.txtJoinDate.Text))
            ' With a stored ID picked, SAVE is off and UPDATE and REMOVE are on; typing an ID that
            ' is not listed reverses all three.
            Assert.Equal({False, True, True}, {bench.Form.butEmpSave.Enabled, bench.Form.butEmpUpdate.Enabled, bench.Form.butEmpRemove.Enabled})

            bench.Form.combEmployeeID.Text = "E2"
            Assert.Equal({True, False, False}, {bench.Form.butEmpSave.Enabled, bench.Form.butEmpUpdate.Enabled, bench.Form.butEmpRemove.Enabled})
        End Using
    End Sub

    <Fact>
    Public Sub UpdateAndRemoveChangeThePickedEmployee()
        Using bench As New Bench()
            Save(bench, "E1", "Ann Lee")
            Save(bench, "E2", "Bob Hart")
            bench.Form.butCombELoad.PerformClick()
            bench.Form.combEmployeeID.SelectedItem = "E1"
            bench.Form.txtAddress.Text = "2 Low Road"
            bench.Form.txtSalary.Text = "2700"
            bench.Form.txtJoinDate.Text = "2021-03-04"
            bench.Form.butEmpUpdate.PerformClick()

            Assert.Equal("DraleTia: Update Successfull", bench.Boxes.Last())
            Dim row = bench.Query("SELECT Address, Salary, JoinDate FROM Employee WHERE EmployeeID = 'E1'").Single()
            ' Salary is compared as text and the date as yyyy-MM-dd, so "2700" and 4 March 2021
            ' match whatever types the engine returns.
            Assert.Equal({"2 Low Road", "2700", "2021-03-04"}, {row(0), Convert.ToString(row(1)), Convert.ToDateTime(row(2)).ToString("yyyy-MM-dd")})

            bench.Form.butEmpRemove.PerformClick()
            Assert.Equal("DraleTia: Remove Successfull", bench.Boxes.Last())
            Assert.Equal("E2", bench.Query("SELECT EmployeeID FROM Employee").Single()(0))
            Assert.All(Fields(bench.Form), Sub(field) Assert.Equal("", field))
        End Using
    End Sub

    <Fact>
    Public Sub PickingAnEmployeeWithEmptyValuesAndRemovingItShowErrorBoxes()
        Using bench As New Bench()
            bench.Form.butGridEmpLoad.PerformClick()
            ' The grid row gives only ID and name, so mobile, address, salary and join date are
            ' stored as nulls, and the grid's save shows no box.
            CType(bench.Form.DataGrid2.DataSource, DataTable).Rows.Add("E1", "Ann Lee")
            bench.Form.butGridEmpSave.PerformClick()
            bench.Form.butCombELoad.PerformClick()
            bench.Form.combEmployeeID.SelectedIndex = 0

            ' Picking that ID raises exactly one general error, yet ID and name are still filled
            ' and REMOVE is enabled.
            Assert.StartsWith("General Error: ", bench.Boxes.Single())
            Assert.Equal({"E1", "Ann Lee"}, Fields(bench.Form).Take(2))
            Assert.True(bench.Form.butEmpRemove.Enabled)

            bench.Form.butEmpRemove.PerformClick()
            Assert.StartsWith("General Error: ", bench.Boxes.Last())
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmployeeInformationEmptiesTheFields()
        Using bench As New Bench()
            Save(bench, "E1", "Ann Lee")
            bench.Form.butCEI.PerformClick()

            Assert.All(Fields(bench.Form), Sub(field) Assert.Equal("", field))
        End Using
    End Sub
End Class
