Namespace PriceChange

    ''' <summary>
    ''' Suggests the selling price of a looked-up product.
    ''' </summary>
    Public Class clsPriceChange

        ''' <summary>
        ''' One yen under the lowest competing offer; the list price when there is no offer.
        ''' Only Price of the returned outline is set.
        ''' </summary>
        Public Function PriceChange(ByVal objGoodsInfo As GoodsInfo) As GoodsOutline
            Dim objResult As New GoodsOutline
            objResult.Price = objGoodsInfo.GoodsOutline.Price

            If objGoodsInfo.GoodsOtherSeller IsNot Nothing AndAlso objGoodsInfo.GoodsOtherSeller.OtherSellers.Count > 0 Then
                Dim intLowest As Integer = Integer.MaxValue
                For Each objOtherSeller As OtherSeller In objGoodsInfo.GoodsOtherSeller.OtherSellers
                    If objOtherSeller.Price < intLowest Then intLowest = objOtherSeller.Price
                Next
                objResult.Price = intLowest - 1
            End If

            Return objResult
        End Function

    End Class

End Namespace
