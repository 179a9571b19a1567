Imports System.Configuration
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: a fresh working folder per test with the browser stand-in, the seller and upload
''' site stand-in (started once on ServerUrl, with the program's two site settings and the
''' cover image host pointed at it), controls by name, and key presses.
''' </summary>
Public Module Harness

    Private server As Net.HttpListener
    Public Const ServerUrl As String = "http://127.0.0.1:18931"
    Public Const StartPage As String = "http://www.vendor-site.example/download_spk.htm"

    ''' <summary>Settings of the catalog seller 古本の森, with the default condition 3 and shipping 11.</summary>
    Public Function SellerInfo() As InfoX
        Dim info As New InfoX
        info.SellerID = "A1SELLER00001"
        info.AmazonID = "mori@example.com"
        info.Password = "mori-pass"
        info.Condition = "3 ユーズド商品 - 良い "
        info.OverSea = "１１　国内発送のみ配送可"
        info.Timeout = "60"
        Return info
    End Function

    ''' <summary>Makes a new empty working folder current, writes info.xml when given.</summary>
    Public Function NewWorkFolder(Optional ByVal info As InfoX = Nothing) As String
        If server Is Nothing Then
            server = AmazonSites.Start(New Uri(ServerUrl).Port)
            Environment.SetEnvironmentVariable("AMAZON_ECS_IMAGE_HOST", ServerUrl)
            ' Mono reads application settings from the test host's config, not from App.config.
            Dim settings As ApplicationSettingsBase = CType(GetType(frmGoodsInfo).Assembly.GetType("SyuppinKun.My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
            settings("SellerSiteUrl") = ServerUrl
            settings("UploadSiteUrl") = ServerUrl
        End If
        Dim folder As String = Path.Combine(Path.GetTempPath(), "syuppinkun-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        AddBrowser(StartPage)
        If info IsNot Nothing Then Util.SaveInfo(info)
        Return folder
    End Function

    ''' <summary>Puts the browser stand-in where Mono looks for the program that opens this address.</summary>
    Public Sub AddBrowser(ByVal address As String)
        Dim target As String = Path.Combine(Environment.CurrentDirectory, address.Replace("://", ":/"))
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "browser"), target)
        Process.Start("chmod", "+x """ & target & """").WaitForExit()
    End Sub

    Public Function BrowserLog() As String
        If Not File.Exists("browser.log") Then Return ""
        Return File.ReadAllText("browser.log")
    End Function

    Public Function OpenMain() As frmGoodsInfo
        Dim form As New frmGoodsInfo()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Function Ctl(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    Public Sub Click(ByVal parent As Control, ByVal name As String)
        Ctl(Of Button)(parent, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Raises KeyDown on the control, as a key press does (the form's KeyPreview included).</summary>
    Public Sub Press(ByVal target As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {New KeyEventArgs(key)})
        Application.DoEvents()
    End Sub

    ''' <summary>Types the code into the ISBN box and presses 検索.</summary>
    Public Sub Search(ByVal form As frmGoodsInfo, ByVal code As String)
        Ctl(Of TextBox)(form, "txtISBN").Text = code
        Click(form, "btnSearch")
    End Sub

    Public Function TextOf(ByVal parent As Control, ByVal name As String) As String
        Return parent.Controls.Find(name, True)(0).Text
    End Function

    ''' <summary>Pumps messages until the condition holds, for at most ten seconds.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim limit As Date = Now.AddSeconds(10)
        While Not condition() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

End Module

''' <summary>
''' Answers the message boxes that open while it lives, in order, with the given results (OK when
''' none is left), and records their texts.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answers As Queue(Of DialogResult)
    Private ReadOnly answered As New HashSet(Of Form)
    Private WithEvents ticker As New Timer() With {.Interval = 50}

    Public Sub New(ByVal ParamArray answers As DialogResult())
        Me.answers = New Queue(Of DialogResult)(answers)
        ticker.Start()
    End Sub

    Public ReadOnly Property All() As String
        Get
            Return String.Join(vbLf, Seen)
        End Get
    End Property

    Private Sub ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible AndAlso answered.Add(box) Then
                Seen.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                box.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub

End Class
