''' <summary>
''' Holds one goods record as typed properties and builds it from a DataRow, which is its main entry
''' path. The DataRow constructor reads each named column and replaces DBNull with a fallback
''' string. Late-bound conversion turns that string into the target property's Integer, String, Date
''' or Boolean type. The properties are plain get/set pairs with no validation, so instances can
''' also be filled field by field through the parameterless constructor. ToString gives the title
''' and SKU for display.
''' </summary>
Public Class Goods
#Region "変数"
    Private intGoodsID As Integer                                       '// ID
    Private strTitle As String                                          '// タイトル
    Private strSKU As String                                            '// SKU
    Private datExhibitDate As Date                                      '// 出品日
    Private intPurchasePrice As Integer                                 '// 商品の仕入れ値
    Private intCurrentPrice As Integer                                  '// 現在の価格(アマゾン）
    Private intExhibitPrice As Integer                                  '// 出品時の値段
    Private intExhibitRanking As Integer                                '// 出品時のランキング
    Private intCurrentRanking As Integer                                '// 現在のランキング
    Private intCondition As Integer                                     '// 商品の状態
    Private strCommment As String                                       '// コメント
    Private strProductid As String                                      '// ISBN等
    Private intOverSeaShip As Integer                                   '// アマゾンから海外発送
    Private strCustomerID As String                                     '// 取引者ID
    Private intProductIdType As Integer                                 '// 商品IDタイプ
    Private datPurchaseDay As Date                                      '// 発注日
    Private datOrderMailSendDay As Date                                 '// 発注メールを出した日
    ''' <summary>
    ''' Kept as a String; the DataRow constructor stores "0" here when the column is DBNull.
    ''' </summary>
    Private strExhibitId As String                                      '// 出品中商品検索AWSで返してくるID
    Private intSalesPrice As Integer                                    '// 販売価格[現在の値段]
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Leaves every field at its type default: 0, Nothing, False, or the year-1 January 1 Date.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Every column named below must exist in the row's table, or Item throws. IIf evaluates both
    ''' branches before choosing, so each .Item lookup always runs. The fallbacks are strings
    ''' converted on assignment: "000000" becomes 0 for GoodsID, "0" becomes 0 or False, and
    ''' "0001/1/1" becomes the year-1 date. A non-null value that cannot convert, such as "abc" in
    ''' PurchasePrice, raises an InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal DsPurchaseGoods As DataRow)
        '// データの確定[データセットを商品データに変換する]
        With DsPurchaseGoods

            ' IntGoodsID matches the field intGoodsID because VB names ignore case, so this line
            ' writes the field directly rather than going through the GoodsID property.
            IntGoodsID = IIf(.Item("GoodsId") Is DBNull.Value, "000000", .Item("GoodsId"))
            Title = IIf(.Item("Title") Is DBNull.Value, "", .Item("Title"))
            ' A null SKU becomes the text "000000", not an empty string, so it is not told apart
            ' from a real SKU of that value.
            SKU = IIf(.Item("SKU") Is DBNull.Value, "000000", .Item("SKU"))
            ExhibitDate = IIf(.Item("ExhibitDate") Is DBNull.Value, "0001/1/1", .Item("ExhibitDate"))
            PurchasePrice = IIf(.Item("PurchasePrice") Is DBNull.Value, "0", .Item("PurchasePrice"))
            CurrentPrice = IIf(.Item("CurrentPrice") Is DBNull.Value, "0", .Item("CurrentPrice"))
            ExhibitPrice = IIf(.Item("ExhibitPrice") Is DBNull.Value, "0", .Item("ExhibitPrice"))
            ExhibitRanking = IIf(.Item("ExhibitRanking") Is DBNull.Value, "0", .Item("ExhibitRanking"))
            CurrentRanking = IIf(.Item("CurrentRanking") Is DBNull.Value, "0", .Item("CurrentRanking"))
            Condition = IIf(.Item("Item-condition") Is DBNull.Value, "0", .Item("Item-condition"))
            ' A null note becomes the string "0", not an empty string.
            Comment = IIf(.Item("Item-note") Is DBNull.Value, "0", .Item("Item-note"))
            ProductId = IIf(.Item("Product-id") Is DBNull.Value, "0", .Item("Product-id"))
            OverSeaShip = IIf(.Item("Will-Ship-Internationally") Is DBNull.Value, "0", .Item("Will-Ship-Internationally"))
            CustomerID = IIf(.Item("CustomerId") Is DBNull.Value, "0", .Item("CustomerId"))
            ProductIdType = IIf(.Item("Product-id-type") Is DBNull.Value, "0", .Item("Product-id-type"))
            PurchaseDay = IIf(.Item("PurchaseDay") Is DBNull.Value, "0001/1/1", .Item("PurchaseDay"))
            OrderMailSendDay = IIf(.Item("OrderMailSendDay") Is DBNull.Value, "0001/1/1", .Item("OrderMailSendDay"))
            ExhibitId = IIf(.Item("ExhibitId") Is DBNull.Value, "0", .Item("ExhibitId"))
            SalesPrice = IIf(.Item("SalesPrice") Is DBNull.Value, "0", .Item("SalesPrice"))
            ' The string "0" converts to False, so a null column means the price may be changed.
            NotPriceChange = IIf(.Item("NotPriceChange") Is DBNull.Value, "0", .Item("NotPriceChange"))
            PriceUpDate = IIf(.Item("PriceUpDate") Is DBNull.Value, "0001/1/1", .Item("PriceUpDate"))
        End With

    End Sub
#End Region

    ''' <summary>
    ''' Concatenation treats a Nothing title or SKU as empty, so a blank record yields " ".
    ''' </summary>
    Public Overrides Function toString() As String

        Return strTitle & " " & strSKU

    End Function

#Region "プロパティ"
    ''' <summary>
    ''' The DataRow constructor sets the backing field directly; code that needs to observe writes
    ''' here does not see that first assignment.
    ''' </summary>
    Public Property GoodsID() As Integer
        Get
            Return intGoodsID
        End Get
        Set(ByVal Value As Integer)
            intGoodsID = Value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return strTitle
        End Get
        Set(ByVal Value As String)
            strTitle = Value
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
    Public Property ExhibitDate() As Date
        Get
            Return datExhibitDate
        End Get
        Set(ByVal Value As Date)
            datExhibitDate = Value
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
    Public Property CurrentPrice() As Integer
        Get
            Return intCurrentPrice
        End Get
        Set(ByVal Value As Integer)
            intCurrentPrice = Value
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
    Public Property ExhibitRanking() As Integer
        Get
            Return intExhibitRanking
        End Get
        Set(ByVal Value As Integer)
            intExhibitRanking = Value
        End Set
    End Property
    Public Property CurrentRanking() As Integer
        Get
            Return intCurrentRanking
        End Get
        Set(ByVal Value As Integer)
            intCurrentRanking = Value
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
    ''' <summary>
    ''' Backed by strCommment; records loaded from a row with no note report "0" here.
    ''' </summary>
    Public Property Comment() As String
        Get
            Return strCommment
        End Get
        Set(ByVal Value As String)
            strCommment = Value
        End Set
    End Property
    Public Property ProductId() As String
        Get
            Return strProductid
        End Get
        Set(ByVal Value As String)
            strProductid = Value
        End Set
    End Property
    ''' <summary>
    ''' Filled from the Will-Ship-Internationally column; null reads as 0.
    ''' </summary>
    Public Property OverSeaShip() As Integer
        Get
            Return intOverSeaShip
        End Get
        Set(ByVal Value As Integer)
            intOverSeaShip = Value
        End Set
    End Property
    Public Property CustomerID() As String
        Get
            Return strCustomerID
        End Get
        Set(ByVal Value As String)
            strCustomerID = Value
        End Set
    End Property
    Public Property ProductIdType() As Integer
        Get
            Return intProductIdType
        End Get
        Set(ByVal Value As Integer)
            intProductIdType = Value
        End Set
    End Property
    ''' <summary>
    ''' A null PurchaseDay column leaves the year-1 date here rather than Nothing, so an "unset"
    ''' check must compare against that date.
    ''' </summary>
    Public Property PurchaseDay() As Date
        Get
            Return datPurchaseDay
        End Get
        Set(ByVal Value As Date)
            datPurchaseDay = Value
        End Set
    End Property
    Public Property OrderMailSendDay() As Date
        Get
            Return datOrderMailSendDay
        End Get
        Set(ByVal Value As Date)
            datOrderMailSendDay = Value
        End Set
    End Property
    Public Property ExhibitId() As String
        Get
            Return strExhibitId
        End Get
        Set(ByVal Value As String)
            strExhibitId = Value
        End Set
    End Property

    ''' <summary>
    ''' Independent of CurrentPrice and ExhibitPrice; no property keeps these in step.
    ''' </summary>
    Public Property SalesPrice() As Integer
        Get
            Return intSalesPrice
        End Get
        Set(ByVal Value As Integer)
            intSalesPrice = Value
        End Set
    End Property

    ''' <summary>
    ''' These two fields are declared after the other properties but are still filled by the DataRow
    ''' constructor like the rest.
    ''' </summary>
    Private bolNotPriceChange As Boolean                                '価格を変更しない
    Private datPriceUpDate As Date                                      '// 価格更新日
    Public Property NotPriceChange() As Boolean
        Get
            Return bolNotPriceChange
        End Get
        Set(ByVal Value As Boolean)
            bolNotPriceChange = Value
        End Set
    End Property

    ''' <summary>
    ''' Same year-1 fallback as the other dates when the column is DBNull.
    ''' </summary>
    Public Property PriceUpDate() As Date
        Get
            Return datPriceUpDate
        End Get
        Set(ByVal Value As Date)
            datPriceUpDate = Value
        End Set
    End Property
#End Region

End Class
