''' <summary>
''' Drives the item half of ItmeEmpInfo inside a Bench: Save fills code, name and price, puts an 8
''' by 6 bitmap in PictureBox1 unless told not to, and clicks SAVE. The tests then check the boxes
''' shown, the rows in the Item table, and what the form displays after loading, picking, browsing,
''' updating or removing.
''' </summary>
Public Class ItemTests
    ''' <summary>Fills the item fields, gives a picture when asked, and clicks SAVE.</summary>
    Friend Shared Sub Save(ByVal bench As Bench, ByVal code As String, ByVal name As String, ByVal price As String, _
                            Optional ByVal withPicture As Boolean = True)
        bench.Form.combItemCode.Text = code
        bench.Form.txtItemName.Text = name
        bench.Form.txtSellPrice.Text = price
        bench.Form.PictureBox1.Image = If(withPicture, New Bitmap(8, 6), Nothing)
        bench.Form.butAdd.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveStoresTheItemWithItsPictureAsJpeg()
        Using bench As New Bench()
            Save(bench, "TEA-GREEN-01", "Tea", "12.5")

            Assert.Equal({"DraleTia: Save Successfull"}, bench.Boxes)
            Dim row = bench.Query("SELECT ItemCode, ItemName, SellPrice, Picture FROM Item").Single()
            ' The code "TEA-GREEN-01" has 12 characters, and only its first 10 are expected in the
            ' stored row.
            Assert.Equal({"TEA-GREEN-", "Tea"}, row.Take(2))
            Assert.Equal(12.5D, Convert.ToDecimal(row(2)))
            ' FF D8 opens every JPEG stream, so the picture is stored encoded as JPEG rather than
            ' as raw bitmap data.
            Assert.Equal(New Byte() {&HFF, &HD8}, CType(row(3), Byte()).Take(2))
        End Using
    End Sub

    <Fact>
    Public Sub SaveRefusesMissingOrWrongFields()
        Using bench As New Bench()
            ' Spaces alone count as a missing code, and an empty name or price each gets its own
            ' prompt; a missing picture and the price "a lot" both end in general error boxes, and
            ' no row is stored.
            Save(bench, "   ", "Tea", "1")
            Save(bench, "I1", "", "1")
            Save(bench, "I1", "Tea", "")
            Save(bench, "I1", "Tea", "1", withPicture:=False)
            Save(bench, "I1", "Tea", "a lot")
            Assert.Equal({"DraleTia: Enter ItemCode", "DraleTia: Enter ItemName", "DraleTia: Enter SellPrice"}, bench.Boxes.Take(3))
            Assert.All(bench.Boxes.Skip(3), Sub(box) Assert.StartsWith("General Error: ", box))
            Assert.Empty(bench.Query("SELECT * FROM Item"))

            Save(bench, "I1", "Tea", "1")
            ' Five refusals and one success fill boxes 0 to 5, so this duplicate I1 makes box 6,
            ' the engine's refusal shown as an OleDB error.
            Save(bench, "I1", "Coffee", "2")
            bench.Form.combItemCode.Items.Add("I1")
            ' With I1 listed, the padded " I1 " is refused before the database as box 7, and Tea
            ' stays the only stored name.
            Save(bench, " I1 ", "Milk", "3")
            Assert.StartsWith("OleDB Error: ", bench.Boxes(6))
            Assert.Equal("DraleTia: ItemCode Already Exist. Type New ItemCode", bench.Boxes(7))
            Assert.Equal("Tea", bench.Query("SELECT ItemName FROM Item").Single()(0))
        End Using
    End Sub

    <Fact>
    Public Sub BrowseShowsTheChosenPicture()
        Using bench As New Bench()
            ' Bench types this full path into the file dialog's name box and accepts it, so the
            ' picture loads from the bench's own folder.
            bench.FileToOpen = IO.Path.GetFullPath("chosen.png")
            Using picture As New Bitmap(7, 3)
                picture.Save(bench.FileToOpen)
            End Using
            bench.Form.butBrowse.PerformClick()

            ' The 7 by 3 size tells the browsed picture apart from the 8 by 6 one that Save uses.
            Assert.Equal(New Size(7, 3), bench.Form.PictureBox1.Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub LoadListsEveryStoredCode()
        Using bench As New Bench()
            Save(bench, "B2", "Tea", "1")
            Save(bench, "A1", "Coffee", "2")
            bench.Form.butCombILoad.PerformClick()

            Assert.Equal({"A1", "B2"}, bench.Form.combItemCode.Items.Cast(Of String)().OrderBy(Function(code) code))
        End Using
    End Sub

    <Fact>
    Public Sub PickingACodeFillsTheFieldsAndTypingTurnsTheButtonsBack()
        Using bench As New Bench()
            Save(bench, "I1", "Tea", "12.5")
            ' Emptying the name and the picture first means only picking I1 can fill them again.
            bench.Form.txtItemName.Text = ""
            bench.Form.PictureBox1.Image = Nothing
            bench.Form.butCombILoad.PerformClick()
            bench.Form.combItemCode.SelectedIndex = 0

            Assert.Equal("Tea", bench.Form.txtItemName.Text)
            Assert.Equal("12.5", bench.Form.txtSellPrice.Text)
            ' The picture is read back from the stored JPEG at its saved 8 by 6 size.
            Assert.Equal(New Size(8, 6), bench.Form.PictureBox1.Image.Size)
            Assert.Equal({False, True, True}, {bench.Form.butAdd.Enabled, bench.Form.butUpdate.Enabled, bench.Form.butRemove.Enabled})

            bench.Form.combItemCode.Text = "I2"
            Assert.Equal({True, False, False}, {bench.Form.butAdd.Enabled, bench.Form.butUpdate.Enabled, bench.Form.butRemove.Enabled})
        End Using
    End Sub

    <Fact>
    Public Sub UpdateAndRemoveChangeThePickedItem()
        Using bench As New Bench()
            Save(bench, "I1", "Tea", "1")
            Save(bench, "I2", "Coffee", "2")
            bench.Form.butCombILoad.PerformClick()
            bench.Form.combItemCode.SelectedItem = "I1"
            bench.Form.txtItemName.Text = "Green Tea"
            bench.Form.txtSellPrice.Text = "3.25"
            bench.Form.butUpdate.PerformClick()

            Assert.Equal("DraleTia: Update Successfull", bench.Boxes.Last())
            Dim row = bench.Query("SELECT ItemName, SellPrice FROM Item WHERE ItemCode = 'I1'").Single()
            ' The price is formatted in the invariant culture, so 3.25 reads the same under any
            ' decimal separator.
            Assert.Equal({"Green Tea", "3.25"}, {row(0), Convert.ToDecimal(row(1)).ToString(Globalization.CultureInfo.InvariantCulture)})

            bench.Form.butRemove.PerformClick()
            Assert.Equal("DraleTia: Remove Successfull", bench.Boxes.Last())
            Assert.Equal("I2", bench.Query("SELECT ItemCode FROM Item").Single()(0))
            Assert.Equal({"", "", ""}, {bench.Form.combItemCode.Text, bench.Form.txtItemName.Text, bench.Form.txtSellPrice.Text})
            Assert.Null(bench.Form.PictureBox1.Image)
        End Using
    End Sub

    <Fact>
    Public Sub LeavingSellPriceWithTextThatIsNotANumberEmptiesIt()
        Using bench As New Bench()
            bench.Form.txtSellPrice.Focus()
            bench.Form.txtSellPrice.Text = "ten"
            bench.Form.txtItemName.Focus()
            ' Handling the pending messages lets the focus change take effect, so the price check
            ' and its box happen before the asserts.
            Application.DoEvents()

            Assert.Equal({"DraleTia: Invalid SellPrice"}, bench.Boxes)
            Assert.Equal("", bench.Form.txtSellPrice.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearItemInformationEmptiesTheFields()
        Using bench As New Bench()
            bench.Form.combItemCode.Text = "I1"
            bench.Form.txtItemName.Text = "Tea"
            bench.Form.txtSellPrice.Text = "1"
            bench.Form.PictureBox1.Image = New Bitmap(8, 6)
            bench.Form.butCII.PerformClick()

            Assert.Equal({"", "", ""}, {bench.Form.combItemCode.Text, bench.Form.txtItemName.Text, bench.Form.txtSellPrice.Text})
            Assert.Null(bench.Form.PictureBox1.Image)
        End Using
    End Sub
End Class
