Imports SyuppinKun.DataBase

''' <summary>The listing batch: save, browse and edit, delete, upload, close, and the helpers around them.</summary>
Public Class BatchTests

    ''' <summary>
    ''' Today's date in the yyyyMMdd form of the SKU prefix, so expected SKUs such as today &amp;
    ''' "-002" match what the window proposes on the day the test runs.
    ''' </summary>
    Private ReadOnly today As String = Format(Now, "yyyyMMdd")

    ''' <summary>
    ''' Returns 0 until the first upload creates the accepted file. The upload site runs once for
    ''' the whole test run, so tests compare counts before and after an upload instead of absolute
    ''' values.
    ''' </summary>
    Private Shared Function AcceptedCount() As Integer
        If Not File.Exists(AmazonSites.AcceptedFile) Then Return 0
        Return File.ReadAllLines(AmazonSites.AcceptedFile).Length
    End Function

    <Fact>
    Public Sub SaveCountsListingsAndKeepsTheSkuCounter()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain(), seen As New Dialogs()
            Search(form, "4101010013")
            Press(form, Keys.F12)
            ' The label reads current slot over saved listings. Saving the first listing moves the
            ' window to slot 2 of a batch of 1 and clears the ASIN box for the next lookup.
            Assert.Equal("処理件数：2/1", TextOf(form, "lblProcCont"))
            Assert.Equal("", TextOf(form, "txtASIN"))
            Search(form, "B000GM0003")
            ' The first save advanced the counter, so the second lookup proposes suffix 002.
            Assert.Equal(today & "-002", TextOf(form, "txtSKU"))
            Click(form, "btnSave")
            Assert.Equal("処理件数：3/2", TextOf(form, "lblProcCont"))
            ' No message box opened, so both saves passed validation.
            Assert.Empty(seen.Seen)
        End Using
        ' The suffix reached is written to info.xml, so it outlives the window.
        Assert.Equal("002", Util.LoadInfo().SKUpost)
        Using form As frmGoodsInfo = OpenMain()
            Search(form, "012345678905")
            ' A new window counts on from the stored 002 and proposes 003 rather than restarting
            ' at 001.
            Assert.Equal(today & "-003", TextOf(form, "txtSKU"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveRefusesAMissingPriceAWrongSkuFormAndADuplicateSku()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain(), seen As New Dialogs()
            Search(form, "4101010013")
            ' An empty price is refused before the SKU is looked at.
            Ctl(Of TextBox)(form, "txtPrice").Text = ""
            Click(form, "btnSave")
            ' Dialogs notices message boxes on a 50 ms timer, so the test pumps messages until the
            ' box has been recorded.
            Assert.True(WaitFor(Function() seen.Seen.Count = 1))
            Assert.Equal("販売価格が未入力です。必ず入力して下さい。", seen.Seen(0))

            Ctl(Of TextBox)(form, "txtPrice").Text = "500"
            ' Today's date run straight into 001, without the hyphen, breaks the
            ' prefix-hyphen-three-digit form required with the default settings.
            Ctl(Of TextBox)(form, "txtSKU").Text = today & "001"
            Click(form, "btnSave")
            Assert.True(WaitFor(Function() seen.Seen.Count = 2))
            Assert.StartsWith("SKUは、「○○○○○○○○-○○○」の形式で", seen.Seen(1))

            ' This SKU has the right form, so the save succeeds and becomes listing 1.
            Ctl(Of TextBox)(form, "txtSKU").Text = today & "-001"
            Click(form, "btnSave")
            Search(form, "B000GM0003")
            ' A second product with the same 001 collides with the saved listing.
            Ctl(Of TextBox)(form, "txtSKU").Text = today & "-001"
            Click(form, "btnSave")
            Assert.True(WaitFor(Function() seen.Seen.Count = 3))
            Assert.Equal("SKU番号のデータが既に登録されています。修正して下さい。", seen.Seen(2))
            ' The refused save leaves one listing, with the window still on new slot 2.
            Assert.Equal("処理件数：2/1", TextOf(form, "lblProcCont"))
        End Using
    End Sub

    <Fact>
    Public Sub ANewDayRestartsTheSkuCounter()
        Dim info As InfoX = SellerInfo()
        ' The stored prefix is an earlier day than today, so the counter restarts at 001 instead
        ' of counting on to 042.
        info.SKUpre = "20251015"
        info.SKUpost = "041"
        NewWorkFolder(info)
        Using form As frmGoodsInfo = OpenMain()
            Search(form, "4101010013")
            Assert.Equal(today & "-001", TextOf(form, "txtSKU"))
        End Using
    End Sub

    <Fact>
    Public Sub NoHyphenSkusCountOnFromTheStoredOne()
        Dim info As InfoX = SellerInfo()
        ' With isNotHyphen the whole SKU is the stored text counted on by one. AB0099 becomes
        ' AB0100, with the digits carrying while the letters and the width stay.
        info.isNotHyphen = True
        info.SKUpre = "AB0099"
        NewWorkFolder(info)
        Using form As frmGoodsInfo = OpenMain()
            Search(form, "4101010013")
            Assert.Equal("AB0100", TextOf(form, "txtSKU"))
            Press(form, Keys.F12)
            ' In this mode the saved SKU itself replaces SKUpre in info.xml, so the next lookup
            ' gives AB0101.
            Assert.Equal("AB0100", Util.LoadInfo().SKUpre)
            Search(form, "B000GM0003")
            Assert.Equal("AB0101", TextOf(form, "txtSKU"))
        End Using
    End Sub

    <Fact>
    Public Sub BrowseBringsListingsBackAndSavingAgainReplacesThem()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain()
            Search(form, "4101010013")
            Press(form, Keys.F12)
            Search(form, "B000GM0003")
            Press(form, Keys.F12)

            ' From the empty third slot, btnPrev steps back to listing 2 and shows its saved
            ' fields, including price 1799.
            Click(form, "btnPrev")
            Assert.Equal("処理件数：2/2", TextOf(form, "lblProcCont"))
            Assert.Equal("B000GM0003", TextOf(form, "txtISBN"))
            Assert.Equal("1799", TextOf(form, "txtPrice"))
            Ctl(Of TextBox)(form, "txtPrice").Text = "4321"
            ' Saving while browsing replaces listing 2 in place. The total stays 2 and the window
            ' stays on that slot.
            Click(form, "btnSave")
            Assert.Equal("処理件数：2/2", TextOf(form, "lblProcCont"))

            Click(form, "btnPrev")
            Assert.Equal("4101010013", TextOf(form, "txtISBN"))
            Click(form, "btnNext")
            ' Coming back to listing 2 shows 4321, so the stored listing holds the edited price.
            Assert.Equal("4321", TextOf(form, "txtPrice"))
            Click(form, "btnNext")
            ' Stepping past the last listing lands on the empty new slot, 3 of 2.
            Assert.Equal("処理件数：3/2", TextOf(form, "lblProcCont"))
            Assert.Equal("", TextOf(form, "txtISBN"))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheListingOnScreen()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain()
            Search(form, "4101010013")
            Press(form, Keys.F12)
            Search(form, "B000GM0003")
            Press(form, Keys.F12)
            Click(form, "btnPrev")
            ' btnCls on a browsed listing deletes it. The total falls to 1 and the window moves to
            ' the empty new slot.
            Click(form, "btnCls")
            Assert.Equal("処理件数：2/1", TextOf(form, "lblProcCont"))
            Assert.Equal("", TextOf(form, "txtISBN"))
            Click(form, "btnPrev")
            ' Only the first listing remains to step back to.
            Assert.Equal("4101010013", TextOf(form, "txtISBN"))
        End Using
    End Sub

    <Fact>
    Public Sub UploadSendsTheBatchAndClosesTheWindow()
        Dim info As InfoX = SellerInfo()
        info.OverSea = Nothing
        NewWorkFolder(info)
        Dim before As Integer = AcceptedCount()
        Dim form As frmGoodsInfo = OpenMain()
        Search(form, "4101010013")
        Press(form, Keys.F12)
        Search(form, "B000DV0002")
        Press(form, Keys.F12)
        ' The upload asks for confirmation, which Dialogs answers Yes. The completion notice gets
        ' the default OK, and both texts are kept in order.
        Using seen As New Dialogs(DialogResult.Yes)
            Click(form, "btnBatchExhibit")
            Assert.Equal("【2】件のデータが、アマゾンにアップロードされます。" & vbLf & "アマゾンへのアップロードが完了しました。", seen.All)
        End Using
        ' A successful upload hides the main window.
        Assert.False(form.Visible)
        Assert.Equal(before + 2, AcceptedCount())
        ' The second listing's row is tab-separated and ends with a line feed. It holds its ASIN,
        ' the SKU today-002, condition 3 from the seller settings and the price left in the box
        ' after lookup.
        Assert.Contains(vbTab & "B000DV0002" & vbTab & "1" & vbTab & today & "-002" & vbTab & "3" & vbTab & "1979" & vbTab & vbTab & "1" & vbTab & vbTab & "0" & vbLf, File.ReadAllText(AmazonSites.AcceptedFile))
        ' The form is disposed by hand because it is still checked after the upload hides it.
        form.Dispose()
    End Sub

    <Fact>
    Public Sub EmptyOrRefusedUploadKeepsTheWindowAndTheBatch()
        Dim info As InfoX = SellerInfo()
        ' With a wrong password the upload site answers HTTP 401.
        info.Password = "wrong-pass"
        NewWorkFolder(info)
        Using form As frmGoodsInfo = OpenMain()
            Using seen As New Dialogs()
                ' With nothing saved, the button only reports that there is nothing to list and
                ' asks nothing.
                Click(form, "btnBatchExhibit")
                Assert.Equal("出品するデータがありません。", seen.All)
            End Using
            Search(form, "4101010013")
            Press(form, Keys.F12)
            Using seen As New Dialogs(DialogResult.Yes)
                Click(form, "btnBatchExhibit")
                ' The confirmation is answered Yes, and the second box reports the error with the
                ' 401 status.
                Assert.Equal(2, seen.Seen.Count)
                Assert.Contains("アップロードにてエラーが発生しました。", seen.Seen(1))
                Assert.Contains("(401)", seen.Seen(1))
            End Using
            ' A failed upload keeps the window open and the listing in the batch.
            Assert.True(form.Visible)
            Assert.Equal("処理件数：2/1", TextOf(form, "lblProcCont"))
        End Using
    End Sub

    <Fact>
    Public Sub CloseWarnsOfUnsentListingsAndSavesTheHelpTexts()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain()
            Search(form, "4101010013")
            Press(form, Keys.F12)
            ' Help text 1 is edited but never saved by a button. Closing the window writes it to
            ' info.xml as Comment1.
            Ctl(Of TextBox)(form, "txtHelp1").Text = "函付き。"
            ' Cancel on the unsent-listings warning stops the close.
            Using seen As New Dialogs(DialogResult.Cancel)
                Click(form, "btnQuit")
                Assert.StartsWith("Amazonに出品していない商品があります。", seen.All)
            End Using
            Assert.True(form.Visible)
            ' OK on the same warning lets the window close.
            Using seen As New Dialogs(DialogResult.OK)
                Click(form, "btnQuit")
            End Using
            Assert.False(form.Visible)
        End Using
        Assert.Equal("函付き。", Util.LoadInfo().Comment1)
    End Sub

    <Fact>
    Public Sub HelpTextsGoIntoTheCommentAndLongCommentsAreWarned()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain(), seen As New Dialogs()
            ' F2 and btnHelp5 each append a help text, so the comment ends up as help 2 followed
            ' by help 5.
            Press(form, Keys.F2)
            Click(form, "btnHelp5")
            Assert.Equal(TextOf(form, "txtHelp2") & TextOf(form, "txtHelp5"), TextOf(form, "txtComment"))
            Click(form, "btnCommentCls")
            Assert.Equal("", TextOf(form, "txtComment"))
            Assert.Empty(seen.Seen)
            ' At 251 characters, one over the limit of 250, the text-change handling warns without
            ' any button press.
            Ctl(Of TextBox)(form, "txtComment").Text = New String("あ"c, 251)
            Assert.True(WaitFor(Function() seen.Seen.Count > 0))
            Assert.Equal("コメント入力の長さが２５０文字を超えています。", seen.All)
        End Using
    End Sub

    <Fact>
    Public Sub DigitKeysPickConditionAndShipping()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain()
            Dim condition As ComboBox = Ctl(Of ComboBox)(form, "cmbCondition")
            Dim shipping As ComboBox = Ctl(Of ComboBox)(form, "cmbOverSeaDeliv")
            ' Digit keys select by position, one below the digit. So 5 picks index 4, numpad 0
            ' picks the tenth entry at index 9, and 3 picks shipping index 2.
            Press(condition, Keys.D5)
            Assert.Equal(4, condition.SelectedIndex)
            Press(condition, Keys.NumPad0)
            Assert.Equal(9, condition.SelectedIndex)
            Press(shipping, Keys.D3)
            Assert.Equal(2, shipping.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub LinksHandTheirAddressesOn()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain()
            AddBrowser("http://www.amazon.co.jp")
            AddBrowser("http://www.aucfan.com")
            Click(form, "btnAmazon")
            Click(form, "btnStatistics")
            ' The log already holds the start page opened at startup. Three lines, each ending in
            ' a line feed, split into four pieces.
            Assert.True(WaitFor(Function() BrowserLog().Split(vbLf(0)).Length = 4))
            ' After a search the links open deeper addresses under these two. AddBrowser must
            ' create folders with these names, so the files standing there are removed first.
            File.Delete("http:/www.amazon.co.jp")
            File.Delete("http:/www.aucfan.com")

            Search(form, "4101010013")
            ' After a search the links carry the ISBN and an encoded title query, and each needs
            ' its own executable at that path.
            AddBrowser("http://www.amazon.co.jp/exec/obidos/tg/detail/offer-listing/-/4101010013/all/ref%3Dsdp%5Fsrli%5Fu")
            AddBrowser("http://www.aucfan.com/search1?q=%96%e9%96%be%82%af%82%cc%8d%60%92%ac&t=-1")
            ' Help opens the manual by name from the working folder, so a logging executable is
            ' copied there under that name.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "browser"), "出品君マニュアル.pdf")
            Process.Start("chmod", "+x 出品君マニュアル.pdf").WaitForExit()
            Click(form, "btnAmazon")
            Click(form, "btnStatistics")
            Click(form, "btnHelp")

            ' Three earlier lines plus the three new openings make six lines, which split into
            ' seven pieces.
            Assert.True(WaitFor(Function() BrowserLog().Split(vbLf(0)).Length = 7))
            Dim log As String = BrowserLog()
            Assert.Contains("/http://www.amazon.co.jp" & vbLf, log)
            Assert.Contains("/http://www.aucfan.com" & vbLf, log)
            Assert.Contains("/4101010013/all/ref%3Dsdp%5Fsrli%5Fu", log)
            Assert.Contains("search1?q=%96%e9%96%be%82%af%82%cc%8d%60%92%ac&t=-1", log)
            Assert.Contains("出品君マニュアル.pdf", log)
        End Using
        ' The manual in the program folder stays a real PDF, checked by its header.
        Assert.StartsWith("%PDF", File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "出品君マニュアル.pdf")))
    End Sub

    <Fact>
    Public Sub BatchPositionsAddReplaceCheckSkuAndDelete()
        Dim batch As New dbGoodsInfoCol()
        Dim listing As Func(Of String, GoodsInfo) = Function(sku) New GoodsInfo(New GoodsOutline, New GoodsOtherSeller, New GoodsRegist() With {.SKU = sku})
        ' An empty batch reports -1 for both the position and the last index.
        Assert.Equal(-1, batch.CurrentPos)
        Assert.Equal(-1, batch.MaxRecNo)

        batch.add(listing("A"))
        batch.add(listing("B"))
        ' After add, CurrentPos points one past the last listing, at the new slot, while MaxRecNo
        ' is the last index.
        Assert.Equal(2, batch.CurrentPos)
        Assert.Equal(1, batch.MaxRecNo)
        ' Moving forward from the new slot returns Nothing and leaves the position unchanged.
        Assert.Null(batch.nextGoods())
        Assert.Equal(2, batch.CurrentPos)

        Assert.Equal("B", batch.previousGoods().GoodsRegist.SKU)
        ' CheckSKU skips the listing at the current position. B, the current listing's own SKU,
        ' gives False, while A, held by another listing, gives True.
        Assert.False(batch.CheckSKU("B"))
        Assert.True(batch.CheckSKU("A"))
        ' With the position on an existing listing, add replaces it instead of appending. The
        ' count stays 2 and index 1 now holds B2.
        batch.add(listing("B2"))
        Assert.Equal(2, batch.Count)
        Assert.Equal("B2", batch.GetGoodsInfo(1).GoodsRegist.SKU)
        Assert.Equal("A", batch.previousGoods().GoodsRegist.SKU)
        ' At index 0, previousGoods stays put and returns the first listing again.
        Assert.Equal("A", batch.previousGoods().GoodsRegist.SKU)

        ' Clear deletes the listing at the position, A at index 0, and returns Nothing. The
        ' position becomes 1, the new slot after the remaining B2.
        Assert.Null(batch.Clear())
        Assert.Equal(1, batch.Count)
        Assert.Equal(1, batch.CurrentPos)
        batch.add(listing("C"))
        Assert.Equal("B2,C", String.Join(",", {batch.GetGoodsInfo(0).GoodsRegist.SKU, batch.GetGoodsInfo(1).GoodsRegist.SKU}))

        ' AllClear empties the batch and resets the position to -1.
        batch.AllClear()
        Assert.Equal(0, batch.Count)
        Assert.Equal(-1, batch.CurrentPos)
    End Sub

End Class
