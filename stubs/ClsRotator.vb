' Stand-in for PosMessageLib.NET, the maker's ad and message service. It shows no ad and reaches
' no server; each call of ShowAutoAdOrMessage writes one line to standard output.
Namespace PosMessageLib.NET
    Public Class ClsRotator
        Public FaildToGetInternetConnection As Boolean
        Public NextAdId As Integer
        Public ClassTempMsgSavePath As String
        Public UserMustAllowAdsInOrderToRunTheSoftware As Boolean
        Public MsgSendMacAddr As Boolean

        Public Sub ShowAutoAdOrMessage(ByVal ProductID As String, ByVal AdID As Integer, ByVal ShowMessage As Boolean, ByVal OnExit As Boolean, ByVal CompanyID As String, ByVal Delay As Integer, ByVal Modal As Boolean, ByVal Owner As Object, ByVal AppVersion As String, ByVal PremiumType As Integer, ByVal WhyAmISeenThisURL As String, ByVal ForceShow As Boolean)
            Console.WriteLine("Message rotator: product " & ProductID & ", ad " & AdID & ", premium type " & PremiumType)
        End Sub
    End Class
End Namespace
