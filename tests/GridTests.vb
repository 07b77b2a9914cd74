''' <summary>
''' Checks the item grid (DataGrid1) and the employee grid (DataGrid2): each test stores two rows
''' through the record fields, loads them with the grid's LOAD, edits the loaded DataTable directly,
''' clicks the grid buttons, then reads Item.mdb through Bench.Query. Column turns a query's first
''' column into strings, so codes, counts and decimals all compare as text.
''' </summary>
Public Class GridTests
    ''' <summary>Stores items I1 and I2 through the record fields, then clicks the item grid's LOAD.</summary>
    Private Shared Function LoadedItems(ByVal bench As Bench) As DataTable
        ItemTests.Save(bench, "I1", "Tea", "1")
        ItemTests.Save(bench, "I2", "Coffee", "2")
        bench.Form.butLoad.PerformClick()
        Return bench.Form.DataGrid1.DataSource
    End Function

    ''' <summary>Stores employees E1 and E2 through the record fields, then clicks the employee grid's LOAD.</summary>
    Private Shared Function LoadedEmployees(ByVal bench As Bench) As DataTable
        EmployeeTests.Save(bench, "E1", "Ann Lee")
        EmployeeTests.Save(bench, "E2", "Bob Hart")
        bench.Form.butGridEmpLoad.PerformClick()
        Return bench.Form.DataGrid2.DataSource
    End Function

    Private Shared Function Column(ByVal bench As Bench, ByVal sql As String) As String()
        Return bench.Query(sql).Select(Function(row) Convert.ToString(row(0))).ToArray()
    End Function

    <Fact>
    Public Sub ItemLoadShowsEveryStoredItemAndTurnsTheGridButtonsOn()
        Using bench As New Bench()
            Dim table = LoadedItems(bench)

            ' The codes are compared unsorted, in the order the loaded table holds them.
            Assert.Equal({"I1", "I2"}, table.Rows.Cast(Of DataRow)().Select(Function(row) row("ItemCode")))
            ' Loading switches on all three grid buttons, which StartTest finds off at start.
            Assert.True(bench.Form.butGridSave.Enabled AndAlso bench.Form.butGridUpdate.Enabled AndAlso bench.Form.butGridRemove.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ItemSaveUpdateAndRemoveSendTheGridEdits()
        Using bench As New Bench()
            Dim table = LoadedItems(bench)
            ' The three values fill the first three columns; any later column of the row is left
            ' null.
            table.Rows.Add("I3", "Milk", 3D)
            bench.Form.butGridSave.PerformClick()
            Assert.Equal({"I1", "I2", "I3"}, Column(bench, "SELECT ItemCode FROM Item ORDER BY ItemCode"))

            ' Two rows change before a single click, and both changes are expected stored.
            table.Rows(0)("ItemName") = "Green Tea"
            table.Rows(1)("SellPrice") = 2.75D
            bench.Form.butGridUpdate.PerformClick()
            Assert.Equal({"Green Tea", "Coffee", "Milk"}, Column(bench, "SELECT ItemName FROM Item ORDER BY ItemCode"))
            Assert.Equal(2.75D, Convert.ToDecimal(bench.Query("SELECT SellPrice FROM Item WHERE ItemCode = 'I2'").Single()(0)))

            ' Row 1 is I2, so REMOVE is expected to leave I1 and I3.
            table.Rows(1).Delete()
            bench.Form.butGridRemove.PerformClick()
            Assert.Equal({"I1", "I3"}, Column(bench, "SELECT ItemCode FROM Item ORDER BY ItemCode"))

            ' A new row reusing the stored code I1 makes the insert fail, shown as an OleDB error
            ' box.
            table.Rows.Add("I1", "Milk", 4D)
            bench.Form.butGridSave.PerformClick()
            Assert.StartsWith("OleDB Error: ", bench.Boxes.Last())
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeLoadShowsEveryStoredEmployeeAndTurnsTheGridButtonsOn()
        Using bench As New Bench()
            Dim table = LoadedEmployees(bench)

            Assert.Equal({"E1", "E2"}, table.Rows.Cast(Of DataRow)().Select(Function(row) row("EmployeeID")))
            Assert.True(bench.Form.butGridEmpSave.Enabled AndAlso bench.Form.butGridEmpUpdate.Enabled AndAlso bench.Form.butGridEmpRemove.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeSaveUpdateAndRemoveSendTheGridEdits()
        Using bench As New Bench()
            Dim table = LoadedEmployees(bench)
            table.Rows.Add("E3", "Cy Moss", "07700900999", "3 Mill Lane", 2100D, #2/1/2022#)
            bench.Form.butGridEmpSave.PerformClick()
            Assert.Equal({"E1", "E2", "E3"}, Column(bench, "SELECT EmployeeID FROM Employee ORDER BY EmployeeID"))

            Dim longAddress As String = "Flat 12, The Old Mill House, 34 Long Lane, Little Hampton, AB1 2CD"
            table.Rows(0)("Address") = "2 Low Road"
            ' The long address is expected back whole after the grid update.
            table.Rows(1)("Address") = longAddress
            table.Rows(1)("Salary") = 2600.5D
            bench.Form.butGridEmpUpdate.PerformClick()
            Assert.Equal({"2 Low Road", longAddress, "3 Mill Lane"}, Column(bench, "SELECT Address FROM Employee ORDER BY EmployeeID"))
            ' Salaries come back as text: E1 keeps Save's default 2500, E2 was changed to 2600.5,
            ' and E3 has 2100 from its added row.
            Assert.Equal({"2500", "2600.5", "2100"}, Column(bench, "SELECT Salary FROM Employee ORDER BY EmployeeID"))

            table.Rows(1).Delete()
            bench.Form.butGridEmpRemove.PerformClick()
            Assert.Equal({"E1", "E3"}, Column(bench, "SELECT EmployeeID FROM Employee ORDER BY EmployeeID"))
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheLoadedGridsWithoutDeletingStoredRows()
        Using bench As New Bench()
            Dim items = LoadedItems(bench)
            Dim employees = LoadedEmployees(bench)
            ' Clicking butCII and butCEI empties both loaded tables; the REMOVE clicks that follow
            ' must not delete any stored row, so both counts stay at 2.
            bench.Form.butCII.PerformClick()
            bench.Form.butCEI.PerformClick()
            bench.Form.butGridRemove.PerformClick()
            bench.Form.butGridEmpRemove.PerformClick()

            Assert.Equal({0, 0}, {items.Rows.Count, employees.Rows.Count})
            Assert.Equal({"2", "2"}, {Column(bench, "SELECT COUNT(*) FROM Item")(0), Column(bench, "SELECT COUNT(*) FROM Employee")(0)})
        End Using
    End Sub
End Class
