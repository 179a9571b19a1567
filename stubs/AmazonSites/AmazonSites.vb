' Stand-in for Amazon's seller site (session cookies, reserve-order prices) and upload site (login
' check, inventory file upload), with the catalog's cover images. It answers on
' http://127.0.0.1:PORT/ from the catalog (catalog.xml beside it). Accepted listings are appended
' to accepted-listings.tsv beside it and logged on the console.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports System.Linq

Public Class AmazonSites

    Private Shared ReadOnly ShiftJIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private Shared ReadOnly UploadHeader As String = String.Join(vbTab, New String() {"Product-id", "Product-id-type", "Sku", "Item-condition", "Price", "Item-note", "Quantity", "Add-Delete", "Will-Ship-Internationally"})

    Public Shared Sub Main(ByVal args As String())
        Start(CInt(args(0)))
        Console.WriteLine("listening on http://127.0.0.1:" & args(0) & "/")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Starts serving on a background thread and returns the listener.</summary>
    Public Shared Function Start(ByVal port As Integer) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim worker As New Thread(Sub()
                                     While listener.IsListening
                                         Dim context As HttpListenerContext
                                         Try
                                             context = listener.GetContext()
                                         Catch ex As Exception
                                             Exit While
                                         End Try
                                         Try
                                             Handle(context)
                                         Catch ex As Exception
                                             Console.WriteLine("error: " & ex.Message)
                                             ' Answers 500 while it still can: once the answer is under
                                             ' way (a client that went away mid-answer) it cannot be set.
                                             Try
                                                 context.Response.StatusCode = 500
                                             Catch
                                             End Try
                                         End Try
                                         context.Response.Close()
                                     End While
                                 End Sub)
        worker.IsBackground = True
        worker.Start()
        Return listener
    End Function

    Public Shared ReadOnly Property AcceptedFile() As String
        Get
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "accepted-listings.tsv")
        End Get
    End Property

    Private Shared Function Catalog() As XmlDocument
        Dim doc As New XmlDocument()
        doc.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "catalog.xml"))
        Return doc
    End Function

    Private Shared Sub Handle(ByVal context As HttpListenerContext)
        Dim request As HttpListenerRequest = context.Request
        Dim urlPath As String = request.Url.AbsolutePath
        Console.WriteLine(request.HttpMethod & " " & urlPath)

        If urlPath.EndsWith("/manage-your-seller-account.html") Then
            Dim session As String = (DateTime.UtcNow.Ticks Mod 1000000000).ToString("000-0000000") & "-" & New Random().Next(1000000, 9999999)
            context.Response.Cookies.Add(New Cookie("session-id", session, "/"))
            context.Response.Cookies.Add(New Cookie("session-id-time", CStr(DateTime.UtcNow.AddDays(7).Ticks \ TimeSpan.TicksPerSecond), "/"))
            context.Response.Cookies.Add(New Cookie("ubid-acbjp", "376-" & New Random().Next(1000000, 9999999), "/"))
            Reply(context, "<html><body>出品用アカウント</body></html>", Encoding.UTF8)

        ElseIf urlPath.StartsWith("/exec/varzea/sdp/sai-price/") Then
            Dim form As New Dictionary(Of String, String)
            For Each pair As String In ReadBody(request, ShiftJIS).Split("&"c)
                Dim parts As String() = pair.Split("="c)
                If parts.Length = 2 Then form(parts(0)) = Uri.UnescapeDataString(parts(1).Replace("+", " "))
            Next
            Dim reserve As XmlElement = Nothing
            If form.ContainsKey("sdp-sai-asin") AndAlso form.ContainsKey("sdp-sai-condition-type") Then
                For Each node As XmlElement In Catalog().SelectNodes("/catalog/item/reserve")
                    If CType(node.ParentNode, XmlElement).GetAttribute("ASIN") = form("sdp-sai-asin") AndAlso node.GetAttribute("condition") = form("sdp-sai-condition-type") Then reserve = node
                Next
            End If
            If reserve Is Nothing Then
                Reply(context, "<html><body><B>購入希望価格</B>この商品の予約注文はありません。</body></html>", Encoding.UTF8)
            Else
                Reply(context, "<html><body><B>予約注文の平均購入希望価格</B>：<B>" & reserve.GetAttribute("price") & "</B></body></html>", Encoding.UTF8)
            End If

        ElseIf urlPath.StartsWith("/exec/panama/seller-admin/catalog-upload/") Then
            Dim seller As XmlElement = Authorized(request)
            If request.HttpMethod = "GET" Then
                If seller Is Nothing Then
                    Reply(context, "<html><body>Eメールアドレスまたはパスワードが異なります。</body></html>", ShiftJIS)
                Else
                    Reply(context, "<html><body>在庫ファイルのアップロード</body></html>", ShiftJIS)
                End If
            ElseIf seller Is Nothing Then
                context.Response.StatusCode = 401
                Reply(context, "ERROR: sign-in refused", Encoding.UTF8)
            Else
                Reply(context, Upload(ReadBody(request, ShiftJIS), seller.GetAttribute("id")), Encoding.UTF8)
            End If

        ElseIf urlPath.StartsWith("/images/") AndAlso File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "images", Path.GetFileName(urlPath))) Then
            Dim data As Byte() = File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "images", Path.GetFileName(urlPath)))
            context.Response.ContentType = "image/png"
            context.Response.OutputStream.Write(data, 0, data.Length)

        Else
            context.Response.StatusCode = 404
        End If
    End Sub

    ''' <summary>The seller account whose e-mail and password came as Basic credentials, or Nothing.</summary>
    Private Shared Function Authorized(ByVal request As HttpListenerRequest) As XmlElement
        Dim header As String = request.Headers("Authorization")
        If header Is Nothing OrElse Not header.StartsWith("Basic ") Then Return Nothing
        Dim credentials As String = Encoding.UTF8.GetString(Convert.FromBase64String(header.Substring(6)))
        For Each node As XmlElement In Catalog().SelectNodes("/catalog/seller[@email]")
            If credentials = node.GetAttribute("email") & ":" & node.GetAttribute("password") Then Return node
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Checks every row of a tab-delimited inventory file; keeps them all and answers SUCCESS only
    ''' when every row passes, otherwise names the failing rows.
    ''' </summary>
    Private Shared Function Upload(ByVal body As String, ByVal sellerId As String) As String
        Dim lines As New List(Of String)(body.Replace(vbCr, "").Split(vbLf(0)))
        lines.RemoveAll(Function(l) l.Trim() = "")
        If lines.Count = 0 OrElse lines(0) <> UploadHeader Then Return "ERROR: the header line is not the inventory file header"

        Dim doc As XmlDocument = Catalog()
        Dim conditions As String() = doc.SelectSingleNode("/catalog/conditions").InnerText.Split(" "c)
        Dim shipping As String() = doc.SelectSingleNode("/catalog/shipping").InnerText.Split(" "c)
        Dim errors As New List(Of String)
        For row As Integer = 1 To lines.Count - 1
            Dim f As String() = lines(row).Split(vbTab(0))
            Dim price As Integer
            If f.Length <> 9 Then
                errors.Add("row " & row & ": 9 columns expected")
            ElseIf doc.SelectNodes("/catalog/item").Cast(Of XmlElement)().All(Function(n) n.GetAttribute("ASIN") <> f(0)) Then
                errors.Add("row " & row & ": unknown product-id " & f(0))
            ElseIf Not Integer.TryParse(f(4), price) OrElse price <= 0 Then
                errors.Add("row " & row & ": price must be a whole number above zero")
            ElseIf Array.IndexOf(conditions, f(3)) < 0 Then
                errors.Add("row " & row & ": unknown item-condition " & f(3))
            ElseIf Array.IndexOf(shipping, f(8)) < 0 Then
                errors.Add("row " & row & ": unknown will-ship-internationally " & f(8))
            ElseIf f(2).Trim() = "" Then
                errors.Add("row " & row & ": sku is empty")
            End If
        Next
        If errors.Count > 0 Then
            Console.WriteLine("upload refused: " & String.Join("; ", errors))
            Return "ERROR" & vbLf & String.Join(vbLf, errors)
        End If

        For row As Integer = 1 To lines.Count - 1
            File.AppendAllText(AcceptedFile, sellerId & vbTab & lines(row) & vbLf, New UTF8Encoding(False))
            Console.WriteLine("accepted: " & sellerId & " " & lines(row).Replace(vbTab, " | "))
        Next
        Return "SUCCESS: " & (lines.Count - 1) & " listings"
    End Function

    Private Shared Function ReadBody(ByVal request As HttpListenerRequest, ByVal enc As Encoding) As String
        Using reader As New StreamReader(request.InputStream, enc)
            Return reader.ReadToEnd()
        End Using
    End Function

    Private Shared Sub Reply(ByVal context As HttpListenerContext, ByVal text As String, ByVal enc As Encoding)
        Dim data As Byte() = enc.GetBytes(text)
        context.Response.ContentType = "text/html; charset=" & enc.WebName
        context.Response.OutputStream.Write(data, 0, data.Length)
    End Sub

End Class
