' Stand-in for PosIpCtl_2010, the maker's image-control library, which can't be had here: its
' version types and the set-up module, with only the members the program calls.
Namespace PosIpCtl_2010
    Public Enum GeneralAppsVersionTypes
        _0_Free = 0
        _10_Trial = 10
    End Enum

    Public Module MdlMain
        Public AppDataRoot As String

        Public ReadOnly Property CallerAppVersion() As String
            Get
                Return Application.ProductVersion
            End Get
        End Property

        Public Function CallerAppPremiumType(ByVal VersionType As GeneralAppsVersionTypes) As Integer
            Return VersionType
        End Function

        ' The library's own set-up; no job of this program rests on it, so it is left plain.
        Public Sub InitApp()
        End Sub

        ' The library's own set-up; no job of this program rests on it, so it is left plain.
        Public Sub nuSetImageDefPath(ByVal DefPath As String)
        End Sub
    End Module
End Namespace
