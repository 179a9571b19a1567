''' <summary>
''' Holds the seller settings in two forms. InfoX is a serializable instance that keeps its password
''' only in encrypted form. InfoSh is a set of shared fields that setInfo copies from an InfoX, so
''' other code can read the settings without holding an instance. Until setInfo runs, these fields
''' stay Nothing or False.
''' </summary>
Public Class InfoSh
    Public Shared SellerID As String
    Public Shared AmazonID As String
    Public Shared Password As String
    Public Shared SKUpre As String
    Public Shared SKUpost As String
    Public Shared Condition As String
    Public Shared OverSea As String
    Public Shared CommentRegular As String
    Public Shared isNotHyphen As Boolean

    Public Shared Comment1 As String
    Public Shared Comment2 As String
    Public Shared Comment3 As String
    Public Shared Comment4 As String
    Public Shared Comment5 As String
    Public Shared Comment6 As String
    Public Shared Comment7 As String
    Public Shared Comment8 As String
    Public Shared Comment9 As String
    Public Shared Comment10 As String
    Public Shared Timeout As String


    Public Shared Sub setInfo(ByVal info As InfoX)

        SellerID = info.SellerID
        AmazonID = info.AmazonID
        ' Reading Password goes through the InfoX getter, so this shared field receives the
        ' decrypted text.
        Password = info.Password
        SKUpre = info.SKUpre
        SKUpost = info.SKUpost
        Condition = info.Condition
        OverSea = info.OverSea
        CommentRegular = info.CommentRegular
        isNotHyphen = info.isNotHyphen

        Comment1 = info.Comment1
        Comment2 = info.Comment2
        Comment3 = info.Comment3
        Comment4 = info.Comment4
        Comment5 = info.Comment5
        Comment6 = info.Comment6
        Comment7 = info.Comment7
        Comment8 = info.Comment8
        Comment9 = info.Comment9
        Comment10 = info.Comment10

        Timeout = info.Timeout

    End Sub
End Class

<Serializable()> _
Public Class InfoX
    Public SellerID As String
    Public AmazonID As String
    Private priPassword As String
    Public SKUpre As String
    Public SKUpost As String
    Public Condition As String
    Public OverSea As String
    Public CommentRegular As String
    Public isNotHyphen As Boolean

    Public Comment1 As String
    Public Comment2 As String
    Public Comment3 As String
    Public Comment4 As String
    Public Comment5 As String
    Public Comment6 As String
    Public Comment7 As String
    Public Comment8 As String
    Public Comment9 As String
    Public Comment10 As String
    Public Timeout As String


    ''' <summary>
    ''' Util.EncryptString encrypts the value on set, and priPassword keeps only that encrypted
    ''' form, which is also the form serialization writes; each get decrypts it again with
    ''' Util.DecryptString.
    ''' </summary>
    Public Property Password() As String
        Get
            Return Util.DecryptString(priPassword)
        End Get
        Set(ByVal Value As String)

            priPassword = Util.EncryptString(Value)
        End Set
    End Property


End Class
