Imports System.Drawing
Imports Amazon.ECS.Model
Imports SyuppinKun.PriceChange

''' <summary>Product lookup (検索) and the rules under it.</summary>
Public Class LookupTests

    <Fact>
    Public Sub LookupFillsTheWindow()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain()
            Search(form, "4101010013")

            Assert.Equal("夜明けの港町", TextOf(form, "txtTitle"))
            Assert.Equal("港出版", TextOf(form, "txtPublisher"))
            Assert.Equal("山田 太郎", TextOf(form, "txtAuthor"))
            Assert.Equal("著者", TextOf(form, "lblAuthor"))
            Assert.Equal("出品者から通常2～3営業日以内に発送", TextOf(form, "txtShipStatus"))
            Assert.Equal("2003-05-01", TextOf(form, "txtPublicationDate"))
            Assert.Equal("620", TextOf(form, "txtFormattedPrice"))
            Assert.Equal("12,345", TextOf(form, "txtSalesRank"))
            Assert.Equal("4.50", TextOf(form, "txtAverageRating"))
            Assert.Equal("12", TextOf(form, "txtTotalReviews"))
            Assert.NotNull(Ctl(Of PictureBox)(form, "picBook").Image)
            Assert.Equal("7", TextOf(form, "txtTotalUsed"))
            ' Offer rows show each other seller's price, condition in the condition combo's words,
            ' name and rating.
            Assert.Equal("480", TextOf(form, "lblShipPrice1"))
            Assert.Equal("ユーズド商品 - 良い", TextOf(form, "lblShipCondition1"))
            Assert.Equal("古本の森", TextOf(form, "lblShipName1"))
            Assert.Equal("4.8", TextOf(form, "lblShipRating1"))
            Assert.Equal("初版帯付きです。", TextOf(form, "lblShipComment4"))
            Assert.Equal("1200", TextOf(form, "lblShipPrice5"))
            Assert.Equal("4101010013", TextOf(form, "txtASIN"))
            ' A reserve price is shown with a yen sign and in red.
            Assert.Equal("￥ 450", TextOf(form, "txtReserve"))
            Assert.Equal(Color.Red, Ctl(Of TextBox)(form, "txtReserve").ForeColor)
            Assert.Equal("349", TextOf(form, "txtPrice"))
            ' A fresh lookup fills in a price and the first SKU of the day, ready to save.
            Assert.Equal(Format(Now, "yyyyMMdd") & "-001", TextOf(form, "txtSKU"))
        End Using
    End Sub

    ''' <summary>
    ''' A short code gets the prefix 4 and a computed check digit. For 10101001, the ISBN-10 weights
    ''' 10 down to 2 over 410101001 sum to 63; 63 mod 11 is 8 and 11−8 gives 3. For 408800003 the
    ''' sum is 166, which leaves 1 and gives check 10, shown as X, the same result that lower-case
    ''' x, *, and the 978 EAN reach. Other kinds keep the code as typed, and the author label
    ''' follows the item kind.
    ''' </summary>
    <Theory>
    <InlineData("978-4-10-101001-4", "4101010013", "4101010013", "著者")>
    <InlineData("9784088000039", "408800003X", "408800003X", "著者")>
    <InlineData("408800003x", "408800003X", "408800003X", "著者")>
    <InlineData("408800003*", "408800003X", "408800003X", "著者")>
    <InlineData("10101001", "4101010013", "4101010013", "著者")>
    <InlineData("4988001234562", "4988001234562", "B000CD0001", "アーティスト")>
    <InlineData("012345678905", "012345678905", "B000DV0002", "監督")>
    <InlineData("B000GM0003", "B000GM0003", "B000GM0003", "プラットフォーム")>
    <InlineData("ocean", "ocean", "B000CD0001", "アーティスト")>
    Public Sub EachKindOfCodeFindsItsItem(ByVal typed As String, ByVal shown As String, ByVal asin As String, ByVal authorLabel As String)
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain()
            Search(form, typed)
            Assert.Equal(shown, TextOf(form, "txtISBN"))
            Assert.Equal(asin, TextOf(form, "txtASIN"))
            Assert.Equal(authorLabel, TextOf(form, "lblAuthor"))
        End Using
    End Sub

    <Fact>
    Public Sub ItemWithoutRankListPriceOrReservePrice()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain()
            Search(form, "012345678905")
            Assert.Equal("5,000", TextOf(form, "txtFormattedPrice"))
            ' With no reservation the box shows 予約注文無し in black.
            Assert.Equal("予約注文無し", TextOf(form, "txtReserve"))
            Assert.Equal(Color.Black, Ctl(Of TextBox)(form, "txtReserve").ForeColor)
            Search(form, "408800003X")
            ' 408800003X has no sales rank, so the box stays empty.
            Assert.Equal("", TextOf(form, "txtSalesRank"))
        End Using
    End Sub

    <Fact>
    Public Sub CodeNobodySellsOpensTheErrorWindowAndOkClearsTheBox()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain()
            Search(form, "1111111111")
            ' The lookup error opens frmError on its own. The test waits for it to be shown and to
            ' have a handle, so Invoke can reach it.
            Assert.True(WaitFor(Function() form.FrmError IsNot Nothing AndAlso form.FrmError.Visible AndAlso form.FrmError.IsHandleCreated))
            Dim errorWindow As frmError = form.FrmError
            Assert.Equal("商品がみつかりません。Amazonで確認してください。", TextOf(errorWindow, "lblMessage"))
            ' Invoke runs the click on the thread that owns the error window's handle.
            errorWindow.Invoke(New MethodInvoker(Sub() Ctl(Of Button)(errorWindow, "btnOK").PerformClick()))
            ' OK drops the form's reference to the error window and clears the ISBN box and the
            ' filled fields.
            Assert.True(WaitFor(Function() form.FrmError Is Nothing AndAlso TextOf(form, "txtISBN") = ""))
            Assert.Equal("", TextOf(form, "txtTitle"))
        End Using
    End Sub

    <Theory>
    <InlineData("nomatchword", 3)>
    <InlineData("B0NOTHING1", 1)>
    Public Sub KeywordOrAsinThatMatchesNothingIsNotFound(ByVal code As String, ByVal idType As Integer)
        ' The GoodsInfo constructor itself throws ApplicationException when a lookup matches
        ' nothing, for both idType values used here.
        Dim thrown As ApplicationException = Assert.Throws(Of ApplicationException)(Function() New GoodsInfo(code, 3, idType))
        Assert.Equal("商品が見つかりません。", thrown.Message)
    End Sub

    <Fact>
    Public Sub EmptyBoxAsksForTheCode()
        NewWorkFolder(SellerInfo())
        Using form As frmGoodsInfo = OpenMain(), seen As New Dialogs()
            ' A box holding only spaces counts as empty.
            Search(form, "  ")
            Assert.True(WaitFor(Function() seen.Seen.Count > 0))
            Assert.Equal("ISBN番号は、必須入力です。必ず入力して下さい。", seen.All)
        End Using
    End Sub

    ''' <summary>
    ''' Builds an API Offer that has only condition, sub-condition and price amount set.
    ''' </summary>
    Private Shared Function Offer(ByVal condition As String, ByVal subCondition As String, ByVal price As String) As Offer
        Return New Offer() With {.Condition = condition, .SubCondition = subCondition, .Price = New Price() With {.Amount = price}}
    End Function

    <Fact>
    Public Sub SuggestedPriceIsOneYenUnderTheLowestOfferOrTheListPrice()
        Dim outline As New GoodsOutline("t", "p", "a", "", "", 1890, 1, 0, 0, Nothing, "Book", 1, "408800003X")
        Dim offers As New List(Of OtherSeller) From {New OtherSeller(Offer("Used", "good", "900")), New OtherSeller(Offer("New", "new", "700")), New OtherSeller(Offer("Used", "mint", "1200"))}
        Dim withOffers As New GoodsInfo(outline, New GoodsOtherSeller(3, 0, 1, offers), New GoodsRegist)
        Dim withoutOffers As New GoodsInfo(outline, New GoodsOtherSeller(0, 0, 0, New List(Of OtherSeller)), New GoodsRegist)

        ' The lowest offer is the New one at 700, whatever the condition, so the suggestion is
        ' 699. With no offers, the list price 1890 is used unchanged.
        Assert.Equal(699, New clsPriceChange().PriceChange(withOffers).Price)
        Assert.Equal(1890, New clsPriceChange().PriceChange(withoutOffers).Price)
    End Sub

    <Theory>
    <InlineData("Used", "verygood", "ユーズド商品 - 非常に良い")>
    <InlineData("Used", "acceptable", "ユーズド商品 - 可")>
    <InlineData("Collectible", "mint", "コレクター商品 - ほぼ新品")>
    <InlineData("New", "new", "新品")>
    Public Sub OfferConditionInTheWordsOfTheConditionCombo(ByVal condition As String, ByVal subCondition As String, ByVal words As String)
        ' DispCondition joins the offer's condition and sub-condition into the text the condition
        ' combo uses.
        Assert.Equal(words, New OtherSeller(Offer(condition, subCondition, "500")).DispCondition)
    End Sub

End Class
