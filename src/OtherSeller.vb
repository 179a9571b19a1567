''' <summary>
''' One competing offer of a product, as shown in the offer rows of the main window.
''' </summary>
Public Class OtherSeller

    Dim strShippingState As String
    Dim intPrice As Integer
    Dim strDispCondition As String
    Dim strSellerName As String
    Dim strFeedback As String
    Dim strComment As String

    ''' <summary>
    ''' The condition is put into the words of the condition combo, e.g. ユーズド商品 - 良い.
    ''' </summary>
    Public Sub New(ByVal objOffer As Amazon.ECS.Model.Offer)
        With objOffer
            strShippingState = .Availability
            ' Stays 0 when the offer has no Price object; otherwise the amount goes through CInt,
            ' which rounds to even.
            If .Price IsNot Nothing Then intPrice = CInt(.Price.Amount)
            strComment = .ConditionNote
            ' Without a Seller, the name and feedback stay Nothing rather than empty strings.
            If .Seller IsNot Nothing Then
                strSellerName = .Seller.Nickname
                strFeedback = .Seller.AverageFeedbackRating
            End If

            Dim strSub As String
            ' Any unmatched value, Nothing included, falls to 可, and the wording is used only for
            ' collectible and used offers, never for new or refurbished.
            Select Case .SubCondition
                Case "mint"
                    strSub = "ほぼ新品"
                Case "verygood"
                    strSub = "非常に良い"
                Case "good"
                    strSub = "良い"
                Case Else
                    strSub = "可"
            End Select
            ' For example, Condition "Collectible" with SubCondition "mint" gives コレクター商品 - ほぼ新品,
            ' while any condition other than the three named here, such as "Used" with "good",
            ' gives ユーズド商品 - 良い.
            Select Case .Condition
                Case "New"
                    strDispCondition = "新品"
                Case "Refurbished"
                    strDispCondition = "再生品"
                Case "Collectible"
                    strDispCondition = "コレクター商品 - " & strSub
                Case Else
                    strDispCondition = "ユーズド商品 - " & strSub
            End Select
        End With
    End Sub

    ''' <summary>
    ''' The properties only read back what the constructor stored, so an offer cannot change after
    ''' it is built.
    ''' </summary>
    Public ReadOnly Property ShippingState() As String
        Get
            Return strShippingState
        End Get
    End Property
    Public ReadOnly Property Price() As Integer
        Get
            Return intPrice
        End Get
    End Property
    Public ReadOnly Property DispCondition() As String
        Get
            Return strDispCondition
        End Get
    End Property
    Public ReadOnly Property SellerName() As String
        Get
            Return strSellerName
        End Get
    End Property
    Public ReadOnly Property Feedback() As String
        Get
            Return strFeedback
        End Get
    End Property
    Public ReadOnly Property Comment() As String
        Get
            Return strComment
        End Get
    End Property

End Class
