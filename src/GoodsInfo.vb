' Looks up one product through the shared Amazon ECS client and packs the result into a GoodsInfo
' made of three parts: a GoodsOutline of descriptive attributes, a GoodsOtherSeller of offer
' counts and per-seller offers, and a GoodsRegist of listing settings. The constructors that take
' an ASIN, an EAN, a keyword or a Goods all end in an ItemLookup, either in
' setOutlineExhibitByASIN or in the EAN variant that repeats its steps. Both map the first
' returned item through GetGoodsContent, build the seller list from its offers and then fill in
' the outline's shipping state. Each lookup path throws ApplicationException when the service
' returns no item. The remaining constructors only wrap parts that were already built, without
' calling the service.
Imports Amazon.ECS.Model

Public Class GoodsInfo

    ''' <summary>
    ''' Filled either by the lookup constructors or from arguments, and exposed only through the
    ''' read-only properties at the end of the class.
    ''' </summary>
    Dim objGoodsOutline As GoodsOutline
    Dim objGoodsOtherSeller As GoodsOtherSeller
    Dim objGoodsRegist As GoodsRegist
    Public objGoods As Goods

    Shared accessKeyId As String = "YOUR_ACCESS_KEY_ID"

    'Amazon Associate User Info
    Shared associateTag As String = "YOUR_ASSOCIATE_TAG"

    'Amazon Web Srvice Signature
    Shared secretkey As String = "YOUR_SECRET_KEY"

    '国別：日本
    Shared locale As Amazon.ECS.AmazonECSLocale = Amazon.ECS.AmazonECSLocale.JP

    ''' <summary>
    ''' Built once when the class is first used, from the shared credentials above, and reused by
    ''' every lookup in every instance; the JP locale directs requests to the Japanese store.
    ''' </summary>
    Shared service As Amazon.ECS.AmazonECS = New Amazon.ECS.Query.AmazonECSQuery(accessKeyId, associateTag, locale, secretkey)


    Shared Event Message As EventHandler

    ''' <summary>
    ''' Keeps the caller's GoodsRegist unchanged and fetches the outline and sellers by treating its
    ''' ProductId as an ASIN.
    ''' </summary>
    Public Sub New(ByVal _GoodsRegist As GoodsRegist)

        objGoodsRegist = _GoodsRegist
        setOutlineExhibitByASIN(objGoodsRegist.ProductId)
    End Sub
    ''' <summary>
    ''' Derives a new GoodsRegist from the Goods, with quantity 1 and exhibit quantity 0, and looks
    ''' up its ProductId as an ASIN; the public objGoods field is not set by this constructor.
    ''' </summary>
    Public Sub New(ByVal objGoods As Goods)
        objGoodsRegist = New GoodsRegist(objGoods)
        setOutlineExhibitByASIN(objGoods.ProductId)
    End Sub

    ''' <summary>
    ''' Starts a GoodsRegist that carries only the condition, then chooses the lookup by IdType: 1
    ''' treats Value as an ASIN, 3 as search keywords, and any other number, for example 2 or 0, as
    ''' an EAN.
    ''' </summary>
    Public Sub New(ByVal Value As String, ByVal intCondition As Integer, ByVal IdType As Integer)

        objGoodsRegist = New GoodsRegist(intCondition)

        If IdType = 1 Then
            setOutlineExhibitByASIN(Value)
        ElseIf IdType = 3 Then
            setOutlineExhibitByKeyword(Value)
        Else
            setOutlineExhibitByEAN(Value)
        End If


    End Sub

    ''' <summary>
    ''' Resolves free text to an ASIN with an ItemSearch over the Blended index, keeps only the
    ''' first hit, and then runs the full ASIN lookup, so this path costs two service calls.
    ''' </summary>
    Private Sub setOutlineExhibitByKeyword(ByVal Keyword As String)

        Dim request As New Amazon.ECS.Model.ItemSearchRequest()

        request.Keywords = Keyword
        request.SearchIndex = "Blended"


        '商品検索
        Dim response As Amazon.ECS.Model.ItemSearchResponse
        response = service.ItemSearch(request)

        Dim ASIN As String
        Dim Item As Amazon.ECS.Model.Item


        ' The result set and its item list must both be non-empty; otherwise the "product not
        ' found" exception reaches the caller directly.
        If response.Items.Count > 0 AndAlso response.Items(0).Item.Count > 0 Then
            Item = response.Items(0).Item(0)
            ASIN = Item.ASIN()
        Else
            Throw New ApplicationException("商品が見つかりません。")
        End If

        setOutlineExhibitByASIN(ASIN)

    End Sub

    ''' <summary>
    ''' Produces the same outline and seller data as the ASIN path, but first maps the EAN to an
    ''' ASIN by searching the code as a keyword and taking the first ASIN of the first search index
    ''' in the results map. Each attempt makes two calls, and any exception inside one is swallowed
    ''' and followed by a 500 ms pause before the next attempt.
    ''' </summary>
    Private Sub setOutlineExhibitByEAN(ByVal EAN As String)

        Dim objItem As Amazon.ECS.Model.Item

        Dim bolResult As Boolean = False

        Dim i As Integer

        ' One attempt is made per entry in Util.list, and the request does not depend on i. An
        ' empty list means no attempt and the throw below; three entries allow up to three
        ' attempts with about 1.5 s of sleeping if all fail.
        For i = 0 To Util.list.Count - 1

            Dim request2 As New Amazon.ECS.Model.ItemLookupRequest()
            Try
                Dim request1 As New Amazon.ECS.Model.ItemSearchRequest()
                request1.Keywords = EAN
                request1.ResponseGroup.Add("ItemAttributes")
                request1.SearchIndex = "Blended"
                Dim response1 As Amazon.ECS.Model.ItemSearchResponse = service.ItemSearch(request1)

                ' Indexing the first result, first search index and first ASIN throws when the
                ' search finds nothing, and the Catch below turns that into another attempt.
                request2.ItemId.Add(response1.Items(0).SearchResultsMap.SearchIndex(0).ASIN(0))
                request2.IdType = "ASIN"
                request2.ResponseGroup.Add("ItemAttributes")
                request2.ResponseGroup.Add("SalesRank")
                request2.ResponseGroup.Add("Images")
                request2.ResponseGroup.Add("OfferFull")
                request2.ResponseGroup.Add("Reviews")
                request2.Condition = Amazon.ECS.Model.Condition.All
                request2.MerchantId = "All"

                '商品検索
                Dim response2 As Amazon.ECS.Model.ItemLookupResponse

                response2 = service.ItemLookup(request2)

                If response2.Items.Count > 0 AndAlso response2.Items(0).Item.Count > 0 Then
                    objItem = response2.Items(0).Item(0)
                    bolResult = True
                    ' Exit For leaves i at the index of the successful attempt, and the code after
                    ' the loop reads that value.
                    Exit For
                Else
                    ' The Catch below handles this exception too, so an empty lookup is retried in
                    ' the same way as a failed call.
                    Throw New ApplicationException("商品が見つかりません。")
                End If
            Catch ex As Exception
                System.Threading.Thread.Sleep(500)
            End Try

        Next

        If bolResult = False Then
            Throw New ApplicationException("商品が見つかりません。")
        End If

        ' Moves the entry at the successful index to the front of Util.list, so [a, b, c] with
        ' success at i = 2 becomes [c, a, b]. Remove deletes the first equal value, so if the list
        ' holds duplicates, an earlier copy is the one taken out.
        Dim s As String = CStr(Util.list.Item(i))
        Util.list.Remove(s)

        Util.list.Insert(0, s)

        objGoodsOutline = GetGoodsContent(objItem)
        Dim OtherSeller As OtherSeller
        Dim listOtherSellers As New List(Of OtherSeller)

        ' The counts come from the offer summary and are passed to GoodsOtherSeller in the order
        ' used, collectible, new, which matches its constructor's parameter order.
        Dim NewQ As Integer = objItem.OfferSummary.TotalNew()
        Dim UsedQ As Integer = objItem.OfferSummary.TotalUsed()
        Dim ColQ As Integer = objItem.OfferSummary.TotalCollectible()

        Dim MyShippingState As String = ""

        ' Every offer becomes an OtherSeller, and the first non-empty shipping state found in
        ' offer order, trimmed, is kept for the outline.
        For j As Integer = 0 To objItem.Offers.Offer.Count - 1
            OtherSeller = New OtherSeller(objItem.Offers.Offer(j))
            If MyShippingState = "" AndAlso OtherSeller.ShippingState <> "" Then
                MyShippingState = OtherSeller.ShippingState.Trim()
            End If
            listOtherSellers.Add(OtherSeller)
        Next


        objGoodsOtherSeller = New GoodsOtherSeller(UsedQ, ColQ, NewQ, listOtherSellers)

        ' If no offer reports a shipping state, the outline is marked as out of stock (在庫切れ).
        If MyShippingState <> "" Then
            objGoodsOutline.ShippingState = MyShippingState
        Else
            objGoodsOutline.ShippingState = "在庫切れ"
        End If

    End Sub

    'ASIN　から商品情報を取得
    Private Sub setOutlineExhibitByASIN(ByVal ASIN As String)

        ' These response groups request attributes, sales rank, images, full offers and reviews,
        ' which are the parts GetGoodsContent and the seller loop read. Setting Condition and
        ' MerchantId to All requests offers of every condition and merchant instead of a single
        ' one.
        Dim request As New Amazon.ECS.Model.ItemLookupRequest()

        request.ItemId.Add(ASIN)
        request.IdType = "ASIN"
        request.ResponseGroup.Add("ItemAttributes")
        request.ResponseGroup.Add("SalesRank")
        request.ResponseGroup.Add("Images")
        request.ResponseGroup.Add("OfferFull")
        request.ResponseGroup.Add("Reviews")
        request.Condition = Amazon.ECS.Model.Condition.All
        request.MerchantId = "All"


        '商品検索
        Dim response As Amazon.ECS.Model.ItemLookupResponse
        response = service.ItemLookup(request)


        Dim objItem As Amazon.ECS.Model.Item

        ' Only the first item of the first result set is used; an empty response throws straight
        ' to the caller, with no retry as on the EAN path.
        If response.Items.Count > 0 AndAlso response.Items(0).Item.Count > 0 Then
            objItem = response.Items(0).Item(0)
        Else
            Throw New ApplicationException("商品が見つかりません。")
        End If

        ' The outline's shipping state is still unset at this point and is filled in at the end of
        ' this method.
        objGoodsOutline = GetGoodsContent(objItem)


        Dim OtherSeller As OtherSeller
        Dim listOtherSellers As New List(Of OtherSeller)

        Dim NewQ As Integer = objItem.OfferSummary.TotalNew()
        Dim UsedQ As Integer = objItem.OfferSummary.TotalUsed()
        Dim ColQ As Integer = objItem.OfferSummary.TotalCollectible()

        Dim MyShippingState As String = ""

        For i As Integer = 0 To objItem.Offers.Offer.Count - 1
            OtherSeller = New OtherSeller(objItem.Offers.Offer(i))
            If MyShippingState = "" AndAlso OtherSeller.ShippingState <> "" Then
                MyShippingState = OtherSeller.ShippingState.Trim()
            End If
            listOtherSellers.Add(OtherSeller)
        Next


        objGoodsOtherSeller = New GoodsOtherSeller(UsedQ, ColQ, NewQ, listOtherSellers)

        ' The shipping state from the offers takes priority, and the out-of-stock text is used
        ' only when none was found.
        If MyShippingState <> "" Then
            objGoodsOutline.ShippingState = MyShippingState
        Else
            objGoodsOutline.ShippingState = "在庫切れ"
        End If
    End Sub

    ''' <summary>
    ''' Flattens an item's attributes into a GoodsOutline. Category-specific fields are applied in a
    ''' fixed order, and a later non-null field overwrites an earlier one: the publisher comes from
    ''' Publisher, then Studio, Label and Manufacturer; the author comes from the first Author, then
    ''' Director, Artist and Platform; the date comes from PublicationDate, then ReleaseDate. For
    ''' example, an item with both Studio and Label ends up with the Label as its publisher.
    ''' </summary>
    Private Function GetGoodsContent(ByVal item As Item) As GoodsOutline

        Dim objGoodsOutline As GoodsOutline
        Dim Author As String
        Dim Publisher As String
        Dim ShippingState As String
        Dim Price As Integer
        Dim PublicationDate As String
        Dim Title As String
        Dim ASIN As String
        Dim Review As String
        Dim Recommend As Double
        Dim ImageURL As String
        Dim Rank As Integer
        ' Any attribute that the item lacks is left at its default, Nothing or 0, and goes into
        ' the outline that way.
        Dim GenreName As String
        ' Prepare Data
        If Not item.ItemAttributes.ProductGroup Is Nothing Then
            GenreName = item.ItemAttributes.ProductGroup
        End If
        If Not item.ItemAttributes.Publisher Is Nothing Then
            Publisher = item.ItemAttributes.Publisher
        End If
        If Not item.ItemAttributes.Author Is Nothing Then
            If item.ItemAttributes.Author.Count > 0 Then
                Author = item.ItemAttributes.Author(0)
            End If
        End If
        If Not item.ItemAttributes.PublicationDate Is Nothing Then
            PublicationDate = item.ItemAttributes.PublicationDate
        End If
        '映画の場合
        If Not item.ItemAttributes.Studio Is Nothing Then
            Publisher = item.ItemAttributes.Studio
        End If
        If Not item.ItemAttributes.Director Is Nothing Then
            If item.ItemAttributes.Director.Count > 0 Then
                Author = item.ItemAttributes.Director(0)
            End If
        End If
        If Not item.ItemAttributes.ReleaseDate Is Nothing Then
            PublicationDate = item.ItemAttributes.ReleaseDate
        End If
        '音楽、DVDの場合
        If Not item.ItemAttributes.Label Is Nothing Then
            Publisher = item.ItemAttributes.Label
        End If
        If Not item.ItemAttributes.Artist Is Nothing Then
            If item.ItemAttributes.Artist.Count > 0 Then
                Author = item.ItemAttributes.Artist(0)
            End If
        End If
        'Musicの場合
        If Not item.ItemAttributes.Platform Is Nothing Then
            If item.ItemAttributes.Platform.Count > 0 Then
                Author = item.ItemAttributes.Platform(0)
            End If
        End If
        'PCの場合
        If Not item.ItemAttributes.Manufacturer Is Nothing Then
            Publisher = item.ItemAttributes.Manufacturer
        End If

        ' Doubles each single quote, so O'Brien becomes O''Brien, which is the form a quote takes
        ' inside an SQL string literal.
        Title = Replace(item.ItemAttributes.Title, "'", "''", 1, -1, CompareMethod.Text)

        ' A missing list price falls back to 5000; otherwise the Amount value is converted to an
        ' integer.
        If item.ItemAttributes.ListPrice Is Nothing Then
            Price = 5000
        Else
            Price = Convert.ToInt32(item.ItemAttributes.ListPrice.Amount)
        End If

        ASIN = item.ASIN()

        ' Review and Recommend keep their defaults when the item carries no customer review data.
        If Not item.CustomerReviews Is Nothing Then _
            Review = item.CustomerReviews.TotalReviews()
        If Not item.CustomerReviews Is Nothing Then
            Recommend = Convert.ToDouble(item.CustomerReviews.AverageRating)
        End If

        ' The image URL is taken only when a medium image exists and its URL is non-empty;
        ' otherwise it stays Nothing.
        If Not item.MediumImage Is Nothing AndAlso _
            item.MediumImage.URL <> "" Then ImageURL = item.MediumImage.URL

        ' A value of -1 marks an item that has no sales rank.
        If item.SalesRank Is Nothing Then
            Rank = -1
        Else
            Rank = item.SalesRank
        End If

        ' ShippingState is passed unset, and IdType is always 1 no matter how the item was found;
        ' the callers overwrite ShippingState afterwards.
        objGoodsOutline = New GoodsOutline( _
                    Title, _
                    Publisher, _
                    Author, _
                    ShippingState, _
                    PublicationDate, _
                    Price, _
                    Rank, _
                    Recommend, _
                    Review, _
                    ImageURL, _
                    GenreName, 1, ASIN)
        Return objGoodsOutline

    End Function

    ''' <summary>
    ''' Wraps parts that were already built elsewhere and makes no service call.
    ''' </summary>
    Public Sub New(ByVal GoodsOutline As GoodsOutline, ByVal GoodsOtherSeller As GoodsOtherSeller, ByVal GoodsRegist As GoodsRegist)
        objGoodsOutline = GoodsOutline
        objGoodsOtherSeller = GoodsOtherSeller
        objGoodsRegist = GoodsRegist

    End Sub


    ''' <summary>
    ''' Works like the constructor above, and also keeps the Goods in the public objGoods field.
    ''' </summary>
    Public Sub New(ByVal GoodsOutline As GoodsOutline, ByVal GoodsOtherSeller As GoodsOtherSeller, ByVal GoodsRegist As GoodsRegist, ByVal _objGOods As Goods)
        objGoodsOutline = GoodsOutline
        objGoodsOtherSeller = GoodsOtherSeller
        objGoodsRegist = GoodsRegist
        objGoods = _objGOods
    End Sub

    Public ReadOnly Property GoodsOutline() As GoodsOutline
        Get
            Return objGoodsOutline

        End Get
    End Property

    Public ReadOnly Property GoodsOtherSeller() As GoodsOtherSeller
        Get
            Return objGoodsOtherSeller

        End Get
    End Property

    Public ReadOnly Property GoodsRegist() As GoodsRegist
        Get
            Return objGoodsRegist

        End Get
    End Property


End Class

''' <summary>
''' Holds the new, used and collectible offer counts with the list of other sellers' offers, plus
''' public Zaiko, Ranking, AmazonPrice and PublicationDate fields that are set only by the
''' six-argument constructor or by callers.
''' </summary>
Public Class GoodsOtherSeller

    Dim intUsedQuantity As Integer
    Dim intCollectorQuantity As Integer
    Dim intNewQuantity As Integer
    Dim listOtherSellers As List(Of OtherSeller)
    Public Zaiko As String
    Public Ranking As Integer
    Public AmazonPrice As Integer

    Public PublicationDate As String
    Public Sub New(ByVal vintUsedQuantity As Integer, _
    ByVal vintCollectorQuantity As Integer, _
    ByVal vintNewQuantity As Integer, _
    ByVal vlistOtherSellers As List(Of OtherSeller), _
    ByVal _Zaiko As String, ByVal _Ranking As Integer)

        intUsedQuantity = vintUsedQuantity
        intCollectorQuantity = vintCollectorQuantity
        intNewQuantity = vintNewQuantity
        listOtherSellers = vlistOtherSellers


        ' In VB string comparison Nothing equals an empty string, so both an empty and a Nothing
        ' Zaiko get the "Amazon在庫切れ" default.
        If _Zaiko <> "" Then
            Zaiko = _Zaiko
        Else
            Zaiko = "Amazon在庫切れ"
        End If

        If IsNumeric(_Ranking) Then
            Ranking = _Ranking
        Else
            Ranking = 200000
        End If

    End Sub

    ''' <summary>
    ''' This is the constructor the lookups use; Zaiko, Ranking and the other public fields keep
    ''' their defaults, and the list is stored by reference rather than copied.
    ''' </summary>
    Public Sub New(ByVal vintUsedQuantity As Integer, _
    ByVal vintCollectorQuantity As Integer, _
    ByVal vintNewQuantity As Integer, _
    ByVal vlistOtherSellers As List(Of OtherSeller))

        intUsedQuantity = vintUsedQuantity
        intCollectorQuantity = vintCollectorQuantity
        intNewQuantity = vintNewQuantity
        listOtherSellers = vlistOtherSellers

    End Sub

    ''' <summary>
    ''' Starts with an empty seller list, so OtherSellers is not Nothing for objects built this way.
    ''' </summary>
    Public Sub New()

        listOtherSellers = New List(Of OtherSeller)

    End Sub
    '======================================================
    'プロパティの定義
    '======================================================
    Public Property UsedQuantity() As Integer
        Get
            Return intUsedQuantity
        End Get
        Set(ByVal Value As Integer)
            intUsedQuantity = Value
        End Set
    End Property
    Public Property CollectorQuantity() As Integer
        Get
            Return intCollectorQuantity
        End Get
        Set(ByVal Value As Integer)
            intCollectorQuantity = Value
        End Set
    End Property
    Public Property NewQuantity() As Integer
        Get
            Return intNewQuantity
        End Get
        Set(ByVal Value As Integer)
            intNewQuantity = Value
        End Set
    End Property

    Public Property OtherSellers() As List(Of OtherSeller)
        Get
            Return listOtherSellers
        End Get
        Set(ByVal Value As List(Of OtherSeller))
            listOtherSellers = Value
        End Set
    End Property

End Class


''' <summary>
''' Stores the descriptive attributes of one product; most are fixed at construction, while shipping
''' state, date, price and rank can be changed afterwards.
''' </summary>
Public Class GoodsOutline

    Dim strTitle As String
    Dim strPublisher As String
    Dim strAuthor As String
    Dim strShippingState As String
    Dim strPublicationDate As String
    Dim intPrice As Integer
    Dim intRank As Integer
    Dim dblRecommend As Double
    Dim intReview As Integer
    Dim strImageURL As String
    Dim strGenre As String
    Dim intIdType As Integer
    Dim strASIN As String

    Public Sub New(ByVal _
                        Title As String, _
                        ByVal Publisher As String, _
                        ByVal Author As String, _
                        ByVal ShippingState As String, _
                        ByVal PublicationDate As String, _
                        ByVal Price As Integer, _
                        ByVal Rank As Integer, _
                        ByVal Recommend As Double, _
                        ByVal Review As Integer, _
                        ByVal ImageURL As String, _
                         ByVal genre As String, _
                         ByVal IdType As Integer, _
                         ByVal ASIN As String)

        ' A title longer than 100 characters is cut to its first 100, so a 130-character title
        ' keeps characters 0 to 99.
        If Title.Length > 100 Then
            Title = Title.Substring(0, 100)
        End If

        strTitle = Title
        strPublisher = Publisher
        strAuthor = Author
        strShippingState = ShippingState
        strPublicationDate = PublicationDate
        intPrice = Price
        intRank = Rank
        dblRecommend = Recommend
        intReview = Review
        strImageURL = ImageURL
        strASIN = ASIN
        strGenre = genre
        intIdType = IdType
    End Sub

    Public ReadOnly Property Title() As String
        Get
            Return strTitle
        End Get
    End Property

    Public ReadOnly Property Publisher() As String
        Get
            Return strPublisher
        End Get
    End Property
    Public ReadOnly Property Author() As String
        Get
            Return strAuthor
        End Get
    End Property
    Public Property ShippingState() As String
        Get
            Return strShippingState
        End Get
        Set(ByVal Value As String)
            strShippingState = Value
        End Set
    End Property
    Public Property PublicationDate() As String
        Get
            Return strPublicationDate
        End Get
        Set(ByVal Value As String)
            strPublicationDate = Value
        End Set
    End Property
    Public Property Price() As Integer
        Get
            Return intPrice
        End Get
        Set(ByVal Value As Integer)
            intPrice = Value
        End Set
    End Property
    Public Property Rank() As Integer
        Get
            Return intRank
        End Get
        Set(ByVal Value As Integer)
            intRank = Value
        End Set
    End Property
    Public ReadOnly Property Recommend() As Double
        Get
            Return dblRecommend
        End Get
    End Property
    Public ReadOnly Property Review() As Integer
        Get
            Return intReview
        End Get
    End Property
    Public ReadOnly Property ImageURL() As String
        Get
            Return strImageURL
        End Get
    End Property
    Public ReadOnly Property Genre() As String
        Get
            Return strGenre
        End Get
    End Property
    Public ReadOnly Property IdType() As Integer
        Get
            Return intIdType
        End Get
    End Property
    Public ReadOnly Property ASIN() As String
        Get
            Return strASIN
        End Get
    End Property

    ''' <summary>
    ''' Leaves every field at its default, Nothing or 0.
    ''' </summary>
    Public Sub New()

    End Sub
End Class

''' <summary>
''' Stores the listing settings for one product, built from a Goods, from a condition alone, or
''' empty.
''' </summary>
Public Class GoodsRegist
    Dim strProductId As String
    Dim intExhibitPrice As Integer
    Dim strSKU As String
    Dim intCondition As Integer
    Dim strComent As String
    Dim intPurchasePrice As Integer
    Dim intQuantity As Integer
    Dim intAbroadShipping As Integer
    Dim intCurrentPrice As Integer
    Dim intExhibitRanking As Integer
    Dim intExhibitQuantity As Integer
    Dim datExhibitDate As Date
    Dim intProcuctIdType As Integer
    Dim bolNotPriceChange As Boolean
    Dim strReserve As String
    Dim datPriceUpDate As Date

    Dim intMyTotal As Integer

    Public Property MyTotal() As Integer
        Get
            Return intMyTotal

        End Get
        Set(ByVal Value As Integer)
            intMyTotal = Value
        End Set
    End Property

    Public Property ProductId() As String
        Get
            Return strProductId
        End Get
        Set(ByVal Value As String)
            strProductId = Value
        End Set
    End Property

    Public Property ExhibitPrice() As Integer
        Get
            Return intExhibitPrice
        End Get
        Set(ByVal Value As Integer)
            intExhibitPrice = Value
        End Set
    End Property
    Public Property SKU() As String
        Get
            Return strSKU
        End Get
        Set(ByVal Value As String)
            strSKU = Value
        End Set
    End Property

    Public Property Condition() As Integer
        Get
            Return intCondition
        End Get
        Set(ByVal Value As Integer)
            intCondition = Value
        End Set
    End Property

    Public Property Coment() As String
        Get
            Return strComent
        End Get
        Set(ByVal Value As String)
            strComent = Value
        End Set
    End Property

    Public Property PurchasePrice() As Integer
        Get
            Return intPurchasePrice
        End Get
        Set(ByVal Value As Integer)
            intPurchasePrice = Value
        End Set
    End Property
    Public Property Quantity() As Integer
        Get
            Return intQuantity
        End Get
        Set(ByVal Value As Integer)
            intQuantity = Value
        End Set
    End Property
    Public Property AbroadShipping() As Integer
        Get
            Return intAbroadShipping
        End Get
        Set(ByVal Value As Integer)
            intAbroadShipping = Value
        End Set
    End Property
    Public Property CurrentPrice() As Integer
        Get
            Return intCurrentPrice
        End Get
        Set(ByVal Value As Integer)
            intCurrentPrice = Value
        End Set
    End Property
    Public Property ExhibitRanking() As Integer
        Get
            Return intExhibitRanking
        End Get
        Set(ByVal Value As Integer)
            intExhibitRanking = Value
        End Set
    End Property
    Public Property ExhibitQuantity() As Integer
        Get
            Return intExhibitQuantity
        End Get
        Set(ByVal Value As Integer)
            intExhibitQuantity = Value
        End Set
    End Property
    Public Property ExhibitDate() As Date
        Get
            Return datExhibitDate
        End Get
        Set(ByVal Value As Date)
            datExhibitDate = Value
        End Set
    End Property
    Public Property ProuctIdType() As Integer
        Get
            Return intProcuctIdType
        End Get
        Set(ByVal Value As Integer)
            intProcuctIdType = Value
        End Set
    End Property
    Public Property NotPriceChange() As Boolean
        Get
            Return bolNotPriceChange
        End Get
        Set(ByVal Value As Boolean)
            bolNotPriceChange = Value
        End Set
    End Property
    Public Property PriceUpDate() As Date
        Get
            Return datPriceUpDate
        End Get
        Set(ByVal Value As Date)
            datPriceUpDate = Value
        End Set
    End Property
    Public Property Reserve() As String
        Get
            Return strReserve
        End Get
        Set(ByVal Value As String)
            strReserve = Value
        End Set
    End Property

    ''' <summary>
    ''' Copies the Goods fields, but sets Quantity to 1 and ExhibitQuantity to 0 instead of copying
    ''' them; Reserve and MyTotal are not set.
    ''' </summary>
    Public Sub New(ByVal objGoods As Goods)
        With objGoods
            strProductId = .ProductId
            intExhibitPrice = .ExhibitPrice
            strSKU = .SKU
            intCondition = .Condition
            strComent = .Comment
            intPurchasePrice = .PurchasePrice
            intQuantity = 1
            AbroadShipping = .OverSeaShip
            CurrentPrice = .CurrentPrice
            ExhibitPrice = .ExhibitPrice
            intExhibitQuantity = 0
            datExhibitDate = .ExhibitDate
            intProcuctIdType = .ProductIdType
            bolNotPriceChange = .NotPriceChange
            PriceUpDate = .PriceUpDate

        End With

    End Sub

    ''' <summary>
    ''' Sets only the condition; every other field, including ProductId, keeps its default.
    ''' </summary>
    Public Sub New(ByVal condition As Integer)
        intCondition = condition
    End Sub
    Public Sub New()

    End Sub

End Class
