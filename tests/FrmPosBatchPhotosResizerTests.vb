''' <summary>
''' Drives the main form as the program builds it. A dialog that a click opens is answered from a
''' timer, which finds it among Application.OpenForms.
''' </summary>
Public Class FrmPosBatchPhotosResizerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of this class for each test, so every test has its own form and
    ''' folders.
    ''' </summary>
    Private ReadOnly MainForm As New Pos_Batch_Photos_Resizer.FrmPosBatchPhotosResizer
    ''' <summary>
    ''' A random name under the temp folder keeps tests apart, and Dispose deletes it with
    ''' everything beneath it.
    ''' </summary>
    Private ReadOnly TestFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly PhotoFolder As String = IO.Path.Combine(TestFolder, "Photos")

    Public Sub New()
        IO.Directory.CreateDirectory(PhotoFolder)
        ' Mono's file dialog refuses to open in a folder that is gone, such as an earlier test's.
        SaveSetting(MainForm.ProductName, MainForm.Name, "AddFilesPath", TestFolder)
        ' Showing the form runs its Load handler, whose setup the first test checks.
        MainForm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The first test closes the form itself, and closing a shown modeless form also disposes
        ' it, so a second Close is skipped.
        If Not MainForm.IsDisposed Then MainForm.Close()
        ' The recursive delete also removes the photos and any Resized folder.
        IO.Directory.Delete(TestFolder, True)
    End Sub

    Private ReadOnly Property Rows() As ListView.ListViewItemCollection
        Get
            ' The batch control holds exactly one ListView, its file list, and Single fails the
            ' test if there is none or more than one.
            Return MainForm.CtlPosBasicBatch1.Controls.OfType(Of ListView)().Single().Items
        End Get
    End Property

    Private Function MakePhoto(ByVal Name As String, ByVal Width As Integer, ByVal Height As Integer) As String
        Dim FilePath As String = IO.Path.Combine(PhotoFolder, Name)
        Using Photo As New Bitmap(Width, Height)
            ' Names ending in .png are saved as PNG and all others as JPEG, so the resize test can
            ' check that each output keeps its source format.
            Photo.Save(FilePath, If(Name.EndsWith(".png"), Imaging.ImageFormat.Png, Imaging.ImageFormat.Jpeg))
        End Using
        Return FilePath
    End Function

    ' Clicks Button and hands the modal dialog that it opens to Answer. A further dialog, which no
    ' job here opens, is closed with the first by a second timer and fails the test.
    Private Sub ClickAndAnswer(ByVal Button As ToolStripItem, ByVal Answer As Action(Of Form))
        ' PerformClick does not return while the modal dialog runs its own message loop, and the
        ' Forms timers tick inside that loop on the UI thread, which is how both handlers reach
        ' the dialog; if the click opens no dialog, PerformClick returns at once and Answer never
        ' runs.
        Dim Answered As Form = Nothing
        Dim Unexpected As String = Nothing
        Using Watch As New Timer With {.Interval = 50}, Guard As New Timer With {.Interval = 50}
            AddHandler Watch.Tick, Sub()
                                       Answered = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(Frm) Frm.Modal)
                                       If Answered Is Nothing Then Return
                                       ' Stopping first keeps Answer from running twice on the
                                       ' same dialog.
                                       Watch.Stop()
                                       Answer(Answered)
                                   End Sub
            AddHandler Guard.Tick, Sub()
                                       Dim Dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(Frm) Frm.Modal)
                                       ' Only a modal form other than the answered one counts, and
                                       ' only after the first dialog was found.
                                       If Answered Is Nothing OrElse Dialog Is Nothing OrElse Dialog Is Answered Then Return
                                       Unexpected = Dialog.Text
                                       Dialog.Close()
                                       ' Closing both ends the nested loops, so PerformClick
                                       ' returns and the title reaches the assert below.
                                       Answered.Close()
                                   End Sub
            Watch.Start()
            Guard.Start()
            Button.PerformClick()
        End Using
        Assert.Null(Unexpected)
    End Sub

    Private Shared Sub PressButton(ByVal Dialog As Form, ByVal Text As String)
        ' The caption must match exactly, and a missing or repeated caption fails the test.
        Dialog.Controls.OfType(Of Button)().Single(Function(Btn) Btn.Text = Text).PerformClick()
    End Sub

    ' Clicks Add, types the names, quoted, into the file dialog's name box, and returns the name of
    ' the folder that the dialog opened in.
    Private Function AddFiles(ByVal ParamArray Names() As String) As String
        Dim OpenedIn As String = Nothing
        ClickAndAnswer(MainForm.TSBtnAddFiles, Sub(Dialog)
                                                   ' Mono's file dialog shows its current folder in a
                                                   ' control found here by its type name, and with the
                                                   ' setting from the constructor this is TestFolder's
                                                   ' name.
                                                   OpenedIn = Dialog.Controls.Cast(Of Control)().Single(Function(Ctl) Ctl.GetType().Name = "DirComboBox").Text
                                                   ' The editable combo box is the file-name box, and
                                                   ' quoting each full path and joining them with
                                                   ' spaces selects several files at once.
                                                   Dialog.Controls.OfType(Of ComboBox)().Single(Function(Box) Box.DropDownStyle = ComboBoxStyle.DropDown).Text = String.Join(" ", Names.Select(Function(Name) """" & Name & """"))
                                                   PressButton(Dialog, "Open")
                                               End Sub)
        Return OpenedIn
    End Function

    <Fact>
    Public Sub LoadSetsUpTheWindowAndCloseDropsTheRotator()
        Assert.Equal(20, MainForm.CtlPosBasicBatch1.FreeVersionMaxFileLimit)
        Assert.Equal("640 x 480", MainForm.CtlPosBasicBatch1.Controls.OfType(Of ComboBox)().Single().Text)
        Assert.All({MainForm.GetPerfectPhotoAIURL, MainForm.RalteVelSnapURL, MainForm.OnlinePhotoCrop}, Sub(Link) Assert.StartsWith("http://", Link.LinkURL))
        Assert.NotNull(MainForm.MessageRotator)
        Assert.True(MainForm.TimerMessager.Enabled)
        Dim Deadline As Date = Now.AddSeconds(10)
        ' Pumps messages for up to ten seconds so the timer's first tick, due after 500 ms, can
        ' switch it to 600000 ms, which is ten minutes.
        Do While MainForm.TimerMessager.Interval = 500 AndAlso Now < Deadline
            Application.DoEvents()
        Loop
        Assert.Equal(600000, MainForm.TimerMessager.Interval)
        Assert.True(MainForm.TimerMessager.Enabled)

        MainForm.Close()
        Assert.Null(MainForm.MessageRotator)
    End Sub

    <Fact>
    Public Sub AddRemembersTheFolderOfTheFilesAndCancelKeepsIt()
        Assert.Equal(IO.Path.GetFileName(TestFolder), AddFiles(MakePhoto("a.jpg", 40, 30), MakePhoto("b.jpg", 40, 30)))
        Assert.Equal(2, Rows.Count)
        ' The stored folder is the one holding the chosen files, not the one the dialog opened in.
        Assert.Equal(PhotoFolder, GetSetting(MainForm.ProductName, MainForm.Name, "AddFilesPath", ""))

        ' Cancelling adds no rows and leaves the stored folder as it was.
        ClickAndAnswer(MainForm.TSBtnAddFiles, Sub(Dialog) PressButton(Dialog, "Cancel"))
        Assert.Equal(2, Rows.Count)
        Assert.Equal(PhotoFolder, GetSetting(MainForm.ProductName, MainForm.Name, "AddFilesPath", ""))
    End Sub

    <Fact>
    Public Sub RemoveDropsTheSelectedRows()
        AddFiles(MakePhoto("a.jpg", 40, 30), MakePhoto("b.jpg", 40, 30))
        Rows(0).Selected = True
        MainForm.TSBtnRemoveFiles.PerformClick()
        Assert.Equal(IO.Path.Combine(PhotoFolder, "b.jpg"), Rows.Cast(Of ListViewItem)().Single().Text)
    End Sub

    <Fact>
    Public Sub ExecuteFitsEachPhotoIntoTheTemplateAndReportsFilesThatAreNoPicture()
        Dim NoPicture As String = IO.Path.Combine(PhotoFolder, "notes.jpg")
        ' Text under a .jpg name makes the image load throw, so the error lands in that row's
        ' Result column while the other files still resize.
        IO.File.WriteAllText(NoPicture, "no picture")
        AddFiles(MakePhoto("wide.jpg", 2000, 1000), NoPicture, MakePhoto("tall.png", 300, 600))
        MainForm.TSbtnStartStopScript.PerformClick()

        Dim Resized As String = IO.Path.Combine(PhotoFolder, "Resized")
        Using Wide As Image = Image.FromFile(IO.Path.Combine(Resized, "wide.jpg")), Tall As Image = Image.FromFile(IO.Path.Combine(Resized, "tall.png"))
            ' The default template is 640 x 480, so for 2000 x 1000 the scale is min(0.32, 0.48) =
            ' 0.32, giving 640 x 320, and for 300 x 600 it is min(2.13, 0.8) = 0.8, giving 240 x
            ' 480.
            Assert.Equal(New Size(640, 320), Wide.Size)
            Assert.Equal(Imaging.ImageFormat.Jpeg, Wide.RawFormat)
            Assert.Equal(New Size(240, 480), Tall.Size)
            Assert.Equal(Imaging.ImageFormat.Png, Tall.RawFormat)
        End Using
        Assert.Equal("640 x 320", Rows(0).SubItems(1).Text)
        Assert.NotEqual("", Rows(1).SubItems(1).Text)
        Assert.False(IO.File.Exists(IO.Path.Combine(Resized, "notes.jpg")))
        Assert.Equal("240 x 480", Rows(2).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub ExecuteOverTheFreeLimitOffersTheUpgradeAndResizesNothing()
        ' Twenty-one files is one over the limit of 20 checked in the first test.
        AddFiles(Enumerable.Range(1, 21).Select(Function(N) MakePhoto(N & ".jpg", 40, 30)).ToArray())
        Dim Message As String = Nothing
        ClickAndAnswer(MainForm.TSbtnStartStopScript, Sub(Dialog)
                                                          ' Mono's message box keeps its text in this field.
                                                          Message = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dialog)
                                                          ' Any further dialog opened after this answer would
                                                          ' fail the test through ClickAndAnswer.
                                                          PressButton(Dialog, "No")
                                                      End Sub)
        Assert.Contains("using 20 files", Message)
        ' Over the limit the batch stops before its loop, so no Resized folder is created.
        Assert.False(IO.Directory.Exists(IO.Path.Combine(PhotoFolder, "Resized")))
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramNameAndOkClosesIt()
        Dim About As Form = Nothing
        Dim Shown As String = Nothing
        ClickAndAnswer(MainForm.TSBtnAbout, Sub(Dialog)
                                                About = Dialog
                                                Shown = String.Join(" ", Dialog.Controls.OfType(Of Label)().Select(Function(Lbl) Lbl.Text))
                                                PressButton(Dialog, "OK")
                                            End Sub)
        Assert.Contains(MainForm.ProductName, Shown)
        ' Pressing OK closes the modal About box, which leaves it hidden.
        Assert.False(About.Visible)
    End Sub
End Class
