''' <summary>The connection test, the reserve price and the upload, through Util as the program calls it.</summary>
Public Class AmazonSitesTests

    ''' <summary>
    ''' Each case sends the same mail address and changes either the password or the seller number,
    ''' so each message can be traced to a single wrong field; the last case leaves the seller
    ''' number empty.
    ''' </summary>
    <Theory>
    <InlineData("mori@example.com", "mori-pass", "A1SELLER00001", "あなたは、【古本の森】さんですか？")>
    <InlineData("mori@example.com", "wrong", "A1SELLER00001", "アマゾンマーケットプレインスへのログオンに失敗しました。")>
    <InlineData("mori@example.com", "mori-pass", "A9NOBODY0000", "セラー番号に該当するデータが存在しません。")>
    <InlineData("mori@example.com", "mori-pass", "", "Amazon設定情報全てに入力して下さい。")>
    Public Sub ConnectionTestAnswersEachCase(ByVal mail As String, ByVal password As String, ByVal sellerId As String, ByVal message As String)
        NewWorkFolder(SellerInfo())
        ' Disposing seen at the end of the Using block also ends the capture of message boxes, so
        ' a later test does not see them.
        Using dialog As New frmInfo, seen As New Dialogs()
            dialog.Show()
            Ctl(Of TextBox)(dialog, "txtAmazonID").Text = mail
            Ctl(Of MaskedTextBox)(dialog, "txtPassword").Text = password
            Ctl(Of TextBox)(dialog, "txtSellerID").Text = sellerId
            Click(dialog, "btnAmazonTest")
            ' The check runs only after at least one message has been captured, and the first
            ' message must begin with the expected text.
            Assert.True(WaitFor(Function() seen.Seen.Count > 0))
            Assert.StartsWith(message, seen.All)
        End Using
    End Sub

    <Fact>
    Public Sub ReservePriceIsReadForTheAsinAndCondition()
        NewWorkFolder(SellerInfo())
        InfoSh.setInfo(SellerInfo())
        ' The same ASIN gives a reserve price with condition 3 and no reserve order with condition
        ' 1, so the lookup depends on both the ASIN and the condition.
        Assert.Equal("￥ 450", Util.GetReservePrice("4101010013", 3))
        Assert.Equal("予約注文無し", Util.GetReservePrice("4101010013", 1))
    End Sub

    Private Shared Function Listing(ByVal asin As String, ByVal sku As String, ByVal condition As Integer, ByVal price As Integer, ByVal shipping As Integer) As Goods
        Return New Goods() With {.ProductId = asin, .ProductIdType = 1, .SKU = sku, .Condition = condition, .CurrentPrice = price, .Comment = "美品です。", .OverSeaShip = shipping}
    End Function

    <Fact>
    Public Sub UploadIsAccepted()
        NewWorkFolder(SellerInfo())
        InfoSh.setInfo(SellerInfo())
        ' The accepted file is appended to on every run, so a fresh SKU is made here to keep rows
        ' from earlier runs from matching.
        Dim sku As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim batch As New Collection From {Listing("4101010013", sku & "-1", 3, 349, 11), Listing("B000GM0003", sku & "-2", 11, 4500, 14)}
        Util.ExhibitUpload(Nothing, batch, "upload.txt")

        Dim accepted As String = File.ReadAllText(AmazonSites.AcceptedFile)
        ' The expected row follows the upload header's column order: seller id, product id, id
        ' type 1, SKU, condition 3, price 349, note, quantity 1, an empty add-delete field, then
        ' shipping 11.
        Assert.Contains("A1SELLER00001" & vbTab & "4101010013" & vbTab & "1" & vbTab & sku & "-1" & vbTab & "3" & vbTab & "349" & vbTab & "美品です。" & vbTab & "1" & vbTab & vbTab & "11", accepted)
        Assert.Contains(sku & "-2", accepted)
    End Sub

    <Fact>
    Public Sub UploadWithABadRowIsRefused()
        NewWorkFolder(SellerInfo())
        InfoSh.setInfo(SellerInfo())
        Dim sku As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' This batch differs from the accepted one only in its second row, which has condition 9,
        ' so the refusal must come from that row.
        Dim batch As New Collection From {Listing("4101010013", sku & "-1", 3, 349, 11), Listing("4101010013", sku & "-2", 9, 349, 11)}
        Dim refused As ApplicationException = Assert.Throws(Of ApplicationException)(Sub() Util.ExhibitUpload(Nothing, batch, "upload.txt"))
        Assert.Contains("upload.txt", refused.Message)
        ' This check also passes when no accepted file exists at all, and the fresh SKU keeps rows
        ' from earlier runs from counting.
        Assert.False(File.Exists(AmazonSites.AcceptedFile) AndAlso File.ReadAllText(AmazonSites.AcceptedFile).Contains(sku))
    End Sub

End Class
