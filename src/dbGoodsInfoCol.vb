Namespace DataBase

    ''' <summary>
    ''' The listings of this session that are not yet uploaded, kept in memory. Positions are
    ''' zero-based; the position after the last listing is the blank entry slot, where add appends.
    ''' </summary>
    Public Class dbGoodsInfoCol

        Private listGoodsInfo As New List(Of GoodsInfo)
        Private intCurrentPos As Integer = -1

        ''' <summary>The last index, -1 when the batch is empty.</summary>
        Public ReadOnly Property MaxRecNo() As Integer
            Get
                Return listGoodsInfo.Count - 1
            End Get
        End Property

        ''' <summary>The listing on screen; -1 before anything is saved, Count on the blank slot.</summary>
        Public ReadOnly Property CurrentPos() As Integer
            Get
                Return intCurrentPos
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return listGoodsInfo.Count
            End Get
        End Property

        ''' <summary>
        ''' True when another listing already has the SKU; the listing on screen is not counted.
        ''' </summary>
        Public Function CheckSKU(ByVal strSKU As String) As Boolean
            For i As Integer = 0 To listGoodsInfo.Count - 1
                If i <> intCurrentPos AndAlso listGoodsInfo(i).GoodsRegist.SKU = strSKU Then Return True
            Next
            Return False
        End Function

        Public Function GetGoodsInfo(ByVal intPos As Integer) As GoodsInfo
            Return listGoodsInfo(intPos)
        End Function

        ''' <summary>
        ''' On the blank slot (or before anything is saved) appends and moves to the new blank slot;
        ''' on a listing replaces it.
        ''' </summary>
        Public Sub add(ByVal objGoodsInfo As GoodsInfo)
            If intCurrentPos < 0 OrElse intCurrentPos > MaxRecNo Then
                listGoodsInfo.Add(objGoodsInfo)
                intCurrentPos = listGoodsInfo.Count
            Else
                listGoodsInfo(intCurrentPos) = objGoodsInfo
            End If
        End Sub

        ''' <summary>Moves one place on; Nothing on the blank slot.</summary>
        Public Function nextGoods() As GoodsInfo
            If intCurrentPos < listGoodsInfo.Count Then intCurrentPos += 1
            Return CurrentGoods()
        End Function

        Public Function previousGoods() As GoodsInfo
            If intCurrentPos > 0 Then intCurrentPos -= 1
            Return CurrentGoods()
        End Function

        Private Function CurrentGoods() As GoodsInfo
            If intCurrentPos < 0 OrElse intCurrentPos > MaxRecNo Then Return Nothing
            Return listGoodsInfo(intCurrentPos)
        End Function

        ''' <summary>
        ''' Removes the listing on screen and moves to the blank slot; returns Nothing, as the
        ''' screen is then blank.
        ''' </summary>
        Public Function Clear() As GoodsInfo
            If intCurrentPos >= 0 AndAlso intCurrentPos <= MaxRecNo Then listGoodsInfo.RemoveAt(intCurrentPos)
            If listGoodsInfo.Count > 0 Then
                intCurrentPos = listGoodsInfo.Count
            Else
                intCurrentPos = -1
            End If
            Return Nothing
        End Function

        Public Sub AllClear()
            listGoodsInfo.Clear()
            intCurrentPos = -1
        End Sub

        ''' <summary>
        ''' Writes the batch into an upload file in the working folder and uploads it with
        ''' Util.ExhibitUpload; a refused upload comes back as its ApplicationException.
        ''' </summary>
        Public Sub exhibit(ByVal Frm As Form, ByVal bolNew As Boolean)
            Dim colGoods As New Microsoft.VisualBasic.Collection
            For Each objGoodsInfo As GoodsInfo In listGoodsInfo
                Dim objGoods As New Goods
                With objGoodsInfo.GoodsRegist
                    objGoods.ProductId = .ProductId
                    objGoods.ProductIdType = .ProuctIdType
                    objGoods.SKU = .SKU
                    objGoods.Condition = .Condition
                    objGoods.CurrentPrice = .CurrentPrice
                    objGoods.Comment = .Coment
                    objGoods.OverSeaShip = .AbroadShipping
                End With
                colGoods.Add(objGoods)
            Next
            Util.ExhibitUpload(Frm, colGoods, "Exhibit" & Format(Now, "yyyyMMddHHmmss") & ".txt")
        End Sub

    End Class

End Namespace
