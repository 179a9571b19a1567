' Stand-in for Amazon's product API client library (namespace Amazon.ECS). It answers ItemLookup,
' ItemSearch and SellerLookup from the catalog (catalog.xml beside this assembly) instead of
' calling Amazon. Cover image addresses are built from the environment variable AMAZON_ECS_IMAGE_HOST.
' As the real service does, each answer holds one items (or sellers) group, empty when nothing matches.
Imports System.IO
Imports System.Xml
Imports Amazon.ECS.Model

Namespace Amazon.ECS

    Public Enum AmazonECSLocale
        JP
    End Enum

    Public Interface AmazonECS
        Function ItemLookup(ByVal request As ItemLookupRequest) As ItemLookupResponse
        Function ItemSearch(ByVal request As ItemSearchRequest) As ItemSearchResponse
        Function SellerLookup(ByVal request As SellerLookupRequest) As SellerLookupResponse
    End Interface

End Namespace

Namespace Amazon.ECS.Query

    Public Class AmazonECSQuery
        Implements AmazonECS

        ''' <summary>The keys and the locale are taken as the real client takes them; none is needed here.</summary>
        Public Sub New(ByVal accessKeyId As String, ByVal associateTag As String, ByVal locale As AmazonECSLocale, ByVal secretKey As String)
        End Sub

        Private Shared Function LoadCatalog() As XmlDocument
            Dim doc As New XmlDocument()
            doc.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "catalog.xml"))
            Return doc
        End Function

        ''' <summary>
        ''' Unlike the real service, which reads ItemId as the kind of code named by IdType and
        ''' shapes each answer by ResponseGroup, this stub always matches ItemId against ASIN and
        ''' ignores IdType, ResponseGroup, Condition and MerchantId.
        ''' </summary>
        Public Function ItemLookup(ByVal request As ItemLookupRequest) As ItemLookupResponse Implements AmazonECS.ItemLookup
            Dim response As New ItemLookupResponse()
            Dim found As New Items()
            For Each node As XmlElement In LoadCatalog().SelectNodes("/catalog/item")
                If request.ItemId.Contains(node.GetAttribute("ASIN")) Then found.Item.Add(ToItem(node))
            Next
            response.Items.Add(found)
            Return response
        End Function

        ''' <summary>
        ''' A barcode (digits only) matches an item's EAN; any other keyword matches a part of the
        ''' title or of a person's name, without regard to case.
        ''' </summary>
        Public Function ItemSearch(ByVal request As ItemSearchRequest) As ItemSearchResponse Implements AmazonECS.ItemSearch
            ' SearchIndex and ResponseGroup are ignored here, so every product group is searched
            ' and all matches come back in one answer, unlike the real service, which searches
            ' only the given index and returns results ten to a page.
            Dim response As New ItemSearchResponse()
            Dim found As New Items()
            Dim keyword As String = request.Keywords.Trim()
            For Each node As XmlElement In LoadCatalog().SelectNodes("/catalog/item")
                Dim hit As Boolean
                If keyword <> "" AndAlso IsNumeric(keyword) Then
                    hit = node.GetAttribute("EAN") = keyword
                Else
                    hit = False
                    For Each name As String In New String() {"Title", "Author", "Artist", "Director"}
                        If keyword <> "" AndAlso InStr(node.GetAttribute(name), keyword, CompareMethod.Text) > 0 Then hit = True
                    Next
                End If
                If hit Then
                    Dim item As Item = ToItem(node)
                    found.Item.Add(item)
                    Dim index As SearchIndex = found.SearchResultsMap.SearchIndex.Find(Function(s) s.IndexName = item.ItemAttributes.ProductGroup)
                    If index Is Nothing Then
                        index = New SearchIndex() With {.IndexName = item.ItemAttributes.ProductGroup}
                        found.SearchResultsMap.SearchIndex.Add(index)
                    End If
                    index.ASIN.Add(item.ASIN)
                End If
            Next
            response.Items.Add(found)
            Return response
        End Function

        Public Function SellerLookup(ByVal request As SellerLookupRequest) As SellerLookupResponse Implements AmazonECS.SellerLookup
            Dim response As New SellerLookupResponse()
            Dim found As New Sellers()
            For Each node As XmlElement In LoadCatalog().SelectNodes("/catalog/seller")
                If request.SellerId.Contains(node.GetAttribute("id")) Then found.Seller.Add(ToSeller(node))
            Next
            response.Sellers.Add(found)
            Return response
        End Function

        Private Shared Function Value(ByVal node As XmlElement, ByVal name As String) As String
            If node.HasAttribute(name) Then Return node.GetAttribute(name)
            Return Nothing
        End Function

        Private Shared Function Names(ByVal node As XmlElement, ByVal name As String) As List(Of String)
            If Not node.HasAttribute(name) Then Return Nothing
            Return New List(Of String)(node.GetAttribute(name).Split("/"c))
        End Function

        Private Shared Function ToSeller(ByVal node As XmlElement) As Seller
            Return New Seller() With {.SellerId = node.GetAttribute("id"), .Nickname = node.GetAttribute("nickname"), .AverageFeedbackRating = Value(node, "rating")}
        End Function

        Private Shared Function ToItem(ByVal node As XmlElement) As Item
            Dim item As New Item()
            item.ASIN = node.GetAttribute("ASIN")
            item.SalesRank = Value(node, "SalesRank")
            With item.ItemAttributes
                .Title = Value(node, "Title")
                .ProductGroup = Value(node, "ProductGroup")
                .Publisher = Value(node, "Publisher")
                .Studio = Value(node, "Studio")
                .Label = Value(node, "Label")
                .Manufacturer = Value(node, "Manufacturer")
                .PublicationDate = Value(node, "PublicationDate")
                .ReleaseDate = Value(node, "ReleaseDate")
                .Author = Names(node, "Author")
                .Director = Names(node, "Director")
                .Artist = Names(node, "Artist")
                .Platform = Names(node, "Platform")
                If node.HasAttribute("ListPrice") Then .ListPrice = New Price() With {.Amount = node.GetAttribute("ListPrice")}
            End With
            If node.HasAttribute("TotalReviews") Then
                item.CustomerReviews = New CustomerReviews() With {.TotalReviews = CInt(node.GetAttribute("TotalReviews")), .AverageRating = node.GetAttribute("AverageRating")}
            End If
            Dim host As String = Environment.GetEnvironmentVariable("AMAZON_ECS_IMAGE_HOST")
            If node.HasAttribute("Image") AndAlso host <> "" Then
                item.MediumImage = New Image() With {.URL = host.TrimEnd("/"c) & "/images/" & node.GetAttribute("Image")}
            End If

            Dim sellers As XmlNodeList = node.OwnerDocument.SelectNodes("/catalog/seller")
            For Each offerNode As XmlElement In node.SelectNodes("offer")
                Dim offer As New Offer()
                offer.Condition = offerNode.GetAttribute("Condition")
                offer.SubCondition = offerNode.GetAttribute("SubCondition")
                offer.ConditionNote = offerNode.GetAttribute("ConditionNote")
                offer.Availability = offerNode.GetAttribute("Availability")
                offer.Price = New Price() With {.Amount = offerNode.GetAttribute("Price")}
                For Each sellerNode As XmlElement In sellers
                    If sellerNode.GetAttribute("id") = offerNode.GetAttribute("Seller") Then offer.Seller = ToSeller(sellerNode)
                Next
                item.Offers.Offer.Add(offer)
                Select Case offer.Condition
                    Case "New"
                        item.OfferSummary.TotalNew += 1
                    Case "Collectible"
                        item.OfferSummary.TotalCollectible += 1
                    Case Else
                        item.OfferSummary.TotalUsed += 1
                End Select
            Next
            Return item
        End Function

    End Class

End Namespace

Namespace Amazon.ECS.Model

    Public Enum Condition
        All
    End Enum

    Public Class ItemLookupRequest
        Public Property ItemId As New List(Of String)
        Public Property IdType As String
        Public Property ResponseGroup As New List(Of String)
        Public Property Condition As Condition
        Public Property MerchantId As String
    End Class

    Public Class ItemSearchRequest
        Public Property Keywords As String
        Public Property SearchIndex As String
        Public Property ResponseGroup As New List(Of String)
    End Class

    Public Class SellerLookupRequest
        Public Property SellerId As New List(Of String)
    End Class

    Public Class ItemLookupResponse
        Public Property Items As New List(Of Items)
    End Class

    Public Class ItemSearchResponse
        Public Property Items As New List(Of Items)
    End Class

    Public Class SellerLookupResponse
        Public Property Sellers As New List(Of Sellers)
    End Class

    Public Class Items
        Public Property Item As New List(Of Item)
        Public Property SearchResultsMap As New SearchResultsMap
    End Class

    Public Class SearchResultsMap
        Public Property SearchIndex As New List(Of SearchIndex)
    End Class

    Public Class SearchIndex
        Public Property IndexName As String
        Public Property ASIN As New List(Of String)
    End Class

    Public Class Item
        Public Property ASIN As String
        Public Property SalesRank As String
        Public Property ItemAttributes As New ItemAttributes
        Public Property OfferSummary As New OfferSummary
        Public Property Offers As New Offers
        Public Property CustomerReviews As CustomerReviews
        Public Property MediumImage As Image
    End Class

    Public Class ItemAttributes
        Public Property Title As String
        Public Property ProductGroup As String
        Public Property Publisher As String
        Public Property Studio As String
        Public Property Label As String
        Public Property Manufacturer As String
        Public Property PublicationDate As String
        Public Property ReleaseDate As String
        Public Property Author As List(Of String)
        Public Property Director As List(Of String)
        Public Property Artist As List(Of String)
        Public Property Platform As List(Of String)
        Public Property ListPrice As Price
    End Class

    Public Class Price
        Public Property Amount As String
    End Class

    Public Class OfferSummary
        Public Property TotalNew As Integer
        Public Property TotalUsed As Integer
        Public Property TotalCollectible As Integer
    End Class

    Public Class Offers
        Public Property Offer As New List(Of Offer)
    End Class

    ''' <summary>Condition is Used, Collectible or New; SubCondition mint, verygood, good, acceptable or new.</summary>
    Public Class Offer
        Public Property Condition As String
        Public Property SubCondition As String
        Public Property ConditionNote As String
        Public Property Availability As String
        Public Property Price As Price
        Public Property Seller As Seller
    End Class

    Public Class CustomerReviews
        Public Property TotalReviews As Integer
        Public Property AverageRating As String
    End Class

    Public Class Image
        Public Property URL As String
    End Class

    Public Class Sellers
        Public Property Seller As New List(Of Seller)
    End Class

    Public Class Seller
        Public Property SellerId As String
        Public Property Nickname As String
        Public Property AverageFeedbackRating As String
    End Class

End Namespace
