' Hosts a batch photo resizing window built around an embedded batch control and an ad/message
' rotator. On load it prepares a per-user data folder, initialises MdlMain, sizes the window, sets
' the batch control up for resizing to an export template, then starts a timer that periodically
' asks the rotator to show something. Toolbar buttons pass adding, removing and running files to
' the batch control, while menu items open web pages or the about dialog. The data path must be
' stored in MdlMain before InitApp runs and before the rotator is given it.
Imports PosIpCtl_2010

Public Class FrmPosBatchPhotosResizer
    Dim SoftwareVersionType As PosIpCtl_2010.GeneralAppsVersionTypes
    ''' <summary>
    ''' Minutes between rotator displays after the first tick; the tick handler clamps this to 1–30
    ''' before converting it to milliseconds.
    ''' </summary>
    Dim AdsTimeGap As Double = 10 'minutes
    Public GetPerfectPhotoAIURL As LinkToUrl
    Public RalteVelSnapURL As LinkToUrl
    Public OnlinePhotoCrop As LinkToUrl

    ''' <summary>
    ''' Value type pairing a label with a target address; Load can assign the members of the three
    ''' instances above in place only because they are fields, not properties.
    ''' </summary>
    Public Structure LinkToUrl
        Public LinkText As String
        Public LinkURL As String
    End Structure
    Public MessageRotator As PosMessageLib.NET.ClsRotator
    Public MsgRotatorCompanyID As String = ""
    ''' <summary>
    ''' Sent as the product identifier on every rotator display call in this form.
    ''' </summary>
    Public MsgRotatorProductID As String = "Pos Batch Photos Resizer V1"
    Private Sub FrmPosBatchPhotosResizer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' On close, a rotator that reported a failed internet connection gets one more display
        ' call, differing from the timer's call only in its fourth argument; the reference is then
        ' cleared.
        If MessageRotator Is Nothing = False Then
            If MessageRotator.FaildToGetInternetConnection = True Then
                MessageRotator.ShowAutoAdOrMessage(MsgRotatorProductID, MessageRotator.NextAdId, True, True, MsgRotatorCompanyID, 0, True, Nothing, MdlMain.CallerAppVersion, MdlMain.CallerAppPremiumType(Me.SoftwareVersionType), "http://www.imagetools.example/WhyAmISeenThis.asp", False)
            End If
            MessageRotator = Nothing
        End If
    End Sub
    Private Sub FrmPosBatchPhotosResizer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'setting up the urls
        GetPerfectPhotoAIURL.LinkText = Application.ProductName
        GetPerfectPhotoAIURL.LinkURL = "http://www.imagetools.example/PPP3OnlineEditor/GetPerfectPhoto.aspx"

        RalteVelSnapURL.LinkText = Application.ProductName
        RalteVelSnapURL.LinkURL = "http://www.imagetools.example/PPP3OnlineEditor/Default.aspx"

        OnlinePhotoCrop.LinkText = Application.ProductName
        OnlinePhotoCrop.LinkURL = "http://www.imagetools.example/PPP3OnlineEditor/Default.aspx?EditorToolsMode=Signle_Tool_Crop"

        ' Trial builds get a file limit of 0 and every other version type gets 20.
        If SoftwareVersionType = GeneralAppsVersionTypes._10_Trial Then
            Me.CtlPosBasicBatch1.FreeVersionMaxFileLimit = 0
        Else
            Me.CtlPosBasicBatch1.FreeVersionMaxFileLimit = 20
        End If

        Dim AppDataPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & Application.ProductName & "\AppData"
        ' A failure to create the folder is swallowed, so the path is still stored and later users
        ' of AppDataRoot must cope with it being absent.
        Try

            If Not FileIO.FileSystem.DirectoryExists(AppDataPath) Then
                FileIO.FileSystem.CreateDirectory(AppDataPath)
            End If
        Catch ex As Exception
        End Try
        ' Must be set before InitApp and before the rotator's temp save path is copied from it
        ' below.
        MdlMain.AppDataRoot = AppDataPath

        MdlMain.InitApp()
        MdlMain.nuSetImageDefPath("syhoanii")

        ' Sized to 70 percent of the primary working area and then centred, e.g. 1920 x 1040 gives
        ' 1344 x 728; the Double products are converted to the Integer size on assignment.
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width * 0.7
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height * 0.7
        Me.CenterToScreen()

        Me.CtlPosBasicBatch1.InitControl(CtlPosBasicBatch.SimpleBatchAction._1_Resize_To_Predefined_Export_Template)

        'messager

        MessageRotator = New PosMessageLib.NET.ClsRotator
        MessageRotator.ClassTempMsgSavePath = MdlMain.AppDataRoot
        MessageRotator.UserMustAllowAdsInOrderToRunTheSoftware = False
        MessageRotator.MsgSendMacAddr = True
        ' The timer starts only after the rotator exists, because the tick handler uses it; the
        ' first interval is whatever the designer set, and later ones come from AdsTimeGap.
        Me.TimerMessager.Enabled = True
    End Sub

    Private Sub TSBtnAddFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBtnAddFiles.Click
        Const LastSelectFolderRegistryKeyName As String = "AddFilesPath"
        ' The last folder is read from the per-user VB settings store under this form's name and
        ' passed to the batch control as the starting folder, and the folder it returns is saved;
        ' a Nothing return leaves the stored value unchanged.
        Dim LastSelectedFolder As String = GetSetting(Application.ProductName, Me.Name, LastSelectFolderRegistryKeyName, "")
        LastSelectedFolder = Me.CtlPosBasicBatch1.AddFilesToBatch(LastSelectedFolder)
        If LastSelectedFolder Is Nothing = False Then
            SaveSetting(Application.ProductName, Me.Name, LastSelectFolderRegistryKeyName, LastSelectedFolder)
        End If
    End Sub

    Private Sub TSBtnRemoveFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBtnRemoveFiles.Click
        Me.CtlPosBasicBatch1.RemoveImageFilesFromList()
    End Sub

    Private Sub TSbtnStartStopScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSbtnStartStopScript.Click
        Me.CtlPosBasicBatch1.ExecuteBatchScript()
        ' The repaints happen after ExecuteBatchScript returns, so the control and form show its
        ' results.
        Me.CtlPosBasicBatch1.Refresh()
        Me.Refresh()
    End Sub

    Private Sub CtlPosBasicBatch1_FreeVersionLimitationReached(ByVal l_FreeVersionMaxFileLimit As Integer) Handles CtlPosBasicBatch1.FreeVersionLimitationReached
        ' Puts the limit reported by the control into the prompt; only a Yes answer opens the
        ' upgrade page in the default browser.
        If MsgBox("The free version if limit for using " & l_FreeVersionMaxFileLimit & " files at a time" & vbCrLf & "Upgrade to the premium version and enjoy unlimited batch files execution, do you wish to upgrade?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Process.Start("http://www.imagetools.example/cgi-bin/MainRouter1.aspx?NavigatationID=PosBatchPhotosResizerGetPremiumVersion&RefName=PosBatchPhotosResizer")
        End If
    End Sub

    Private Sub MenuHomePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHomePage.Click, TSBtnHomepPage.Click
        Process.Start("http://www.imagetools.example/cgi-bin/MainRouter1.aspx?NavigatationID=PosBatchPhotosResizer&RefName=PosBatchPhotosResizer")
    End Sub

    Private Sub MenuContactUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuContactUs.Click, TSBtnContactUs.Click
        Process.Start("http://www.imagetools.example/ContactUs.asp")
    End Sub

    Private Sub MenuDonateUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDonateUs.Click, TsBtnDonate.Click
        Process.Start("http://www.imagetools.example/DonateUs.asp")
    End Sub

    Private Sub MenuAboutUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAboutUs.Click, TSBtnAbout.Click
        My.Forms.FrmAbout.ShowDialog()
    End Sub

    Private Sub MenuFreeProfessionalPhotoEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFreeProfessionalPhotoEditor.Click, TSBtnFreeProfessionalPhotoEditor.Click
        Process.Start("http://www.imagetools.example/cgi-bin/MainRouter1.aspx?NavigatationID=PhotoEditor&RefName=PosBatchPhotosResizer")
    End Sub

    Private Sub MenuFreestuffArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFreestuffArea.Click
        Process.Start("http://www.imagetools.example/cgi-bin/MainRouter1.aspx?NavigatationID=FreeStuffArea&RefName=PosBatchPhotosResizer")
    End Sub

    Private Sub MenuFreestuffNews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFreestuffNews.Click
        Process.Start("http://www.imagetools.example/cgi-bin/MainRouter1.aspx?NavigatationID=FreeStuffAreaNews&RefName=PosBatchPhotosResizer")
    End Sub

    ''' <summary>
    ''' These three menu items open the addresses assigned in Load, so they depend on Load having
    ''' run first.
    ''' </summary>
    Private Sub MenuFreeStuffGetPerfectPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFreeStuffGetPerfectPhoto.Click
        Process.Start(Me.GetPerfectPhotoAIURL.LinkURL)
    End Sub

    Private Sub MenuFreeStuffRalteVelSNAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFreeStuffRalteVelSNAP.Click
        Process.Start(Me.RalteVelSnapURL.LinkURL)
    End Sub

    Private Sub MenuFreeStuffOnlinePhotoCrop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFreeStuffOnlinePhotoCrop.Click
        Process.Start(Me.OnlinePhotoCrop.LinkURL)
    End Sub


    Private Sub TimerMessager_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMessager.Tick
        ' Disabled while the display call runs so no further tick fires during it; any exception
        ' is swallowed and the timer is always re-enabled, so a failure only skips one display.
        Me.TimerMessager.Enabled = False
        Try
            Me.MessageRotator.ShowAutoAdOrMessage(MsgRotatorProductID, Me.MessageRotator.NextAdId, True, False, Me.MsgRotatorCompanyID, 0, True, Nothing, MdlMain.CallerAppVersion, MdlMain.CallerAppPremiumType(Me.SoftwareVersionType), "http://www.imagetools.example/WhyAmISeenThis.asp", False)
            ' Clamps the gap to 1–30 minutes: the default 10 gives 600000 ms, 0.5 becomes 1 (60000
            ' ms) and 45 becomes 30 (1800000 ms).
            If Me.AdsTimeGap < 1 Then Me.AdsTimeGap = 1
            If Me.AdsTimeGap > 30 Then Me.AdsTimeGap = 30
            Me.TimerMessager.Interval = Me.AdsTimeGap * 60000
        Catch ex As Exception
        End Try
        Me.TimerMessager.Enabled = True
    End Sub
End Class
