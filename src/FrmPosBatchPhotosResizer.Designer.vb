<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPosBatchPhotosResizer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPosBatchPhotosResizer))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MeuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHomePage = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuContactUs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuDonateUs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAboutUs = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFreeStuff = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFreeProfessionalPhotoEditor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuFreestuffArea = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFreestuffNews = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSBtnAddFiles = New System.Windows.Forms.ToolStripButton()
        Me.TSBtnRemoveFiles = New System.Windows.Forms.ToolStripButton()
        Me.TSbtnStartStopScript = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBtnHomepPage = New System.Windows.Forms.ToolStripButton()
        Me.TSBtnContactUs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBtnAbout = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBtnFreeProfessionalPhotoEditor = New System.Windows.Forms.ToolStripButton()
        Me.TsBtnDonate = New System.Windows.Forms.ToolStripButton()
        Me.VisualStyler1 = New SkinSoft.VisualStyler.VisualStyler(Me.components)
        Me.CtlPosBasicBatch1 = New PosIpCtl_2010.CtlPosBasicBatch()
        Me.TimerMessager = New System.Windows.Forms.Timer(Me.components)
        Me.MenuFreeStuffGetPerfectPhoto = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFreeStuffRalteVelSNAP = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFreeStuffOnlinePhotoCrop = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MeuHelp, Me.MenuFreeStuff})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(992, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MeuHelp
        '
        Me.MeuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuHomePage, Me.MenuContactUs, Me.ToolStripMenuItem1, Me.MenuDonateUs, Me.ToolStripMenuItem2, Me.MenuAboutUs})
        Me.MeuHelp.Name = "MeuHelp"
        Me.MeuHelp.Size = New System.Drawing.Size(44, 20)
        Me.MeuHelp.Text = "&Help"
        '
        'MenuHomePage
        '
        Me.MenuHomePage.Image = Global.Pos_Batch_Photos_Resizer.My.Resources.Resources.Home
        Me.MenuHomePage.Name = "MenuHomePage"
        Me.MenuHomePage.Size = New System.Drawing.Size(188, 22)
        Me.MenuHomePage.Text = "Program's &Website..."
        '
        'MenuContactUs
        '
        Me.MenuContactUs.Image = Global.Pos_Batch_Photos_Resizer.My.Resources.Resources.Notepad
        Me.MenuContactUs.Name = "MenuContactUs"
        Me.MenuContactUs.Size = New System.Drawing.Size(188, 22)
        Me.MenuContactUs.Text = "&Contact Us/Support..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(185, 6)
        '
        'MenuDonateUs
        '
        Me.MenuDonateUs.Image = Global.Pos_Batch_Photos_Resizer.My.Resources.Resources.Favorites
        Me.MenuDonateUs.Name = "MenuDonateUs"
        Me.MenuDonateUs.Size = New System.Drawing.Size(188, 22)
        Me.MenuDonateUs.Text = "&Donate Us..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(185, 6)
        '
        'MenuAboutUs
        '
        Me.MenuAboutUs.Image = Global.Pos_Batch_Photos_Resizer.My.Resources.Resources.About
        Me.MenuAboutUs.Name = "MenuAboutUs"
        Me.MenuAboutUs.Size = New System.Drawing.Size(188, 22)
        Me.MenuAboutUs.Text = "About..."
        '
        'MenuFreeStuff
        '
        Me.MenuFreeStuff.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFreeProfessionalPhotoEditor, Me.ToolStripMenuItem3, Me.MenuFreestuffArea, Me.MenuFreestuffNews, Me.MenuFreeStuffGetPerfectPhoto, Me.MenuFreeStuffRalteVelSNAP, Me.MenuFreeStuffOnlinePhotoCrop})
        Me.MenuFreeStuff.Name = "MenuFreeStuff"
        Me.MenuFreeStuff.Size = New System.Drawing.Size(69, 20)
        Me.MenuFreeStuff.Text = "&Free Stuff"
        '
        'MenuFreeProfessionalPhotoEditor
        '
        Me.MenuFreeProfessionalPhotoEditor.Image = Global.Pos_Batch_Photos_Resizer.My.Resources.Resources.Camera_Photo
        Me.MenuFreeProfessionalPhotoEditor.Name = "MenuFreeProfessionalPhotoEditor"
        Me.MenuFreeProfessionalPhotoEditor.Size = New System.Drawing.Size(241, 22)
        Me.MenuFreeProfessionalPhotoEditor.Text = "Free Professional Photo Editor..."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(238, 6)
        '
        'MenuFreestuffArea
        '
        Me.MenuFreestuffArea.Name = "MenuFreestuffArea"
        Me.MenuFreestuffArea.Size = New System.Drawing.Size(241, 22)
        Me.MenuFreestuffArea.Text = "&Imagetools.example Free Stuff Area..."
        Me.MenuFreestuffArea.Visible = False
        '
        'MenuFreestuffNews
        '
        Me.MenuFreestuffNews.Name = "MenuFreestuffNews"
        Me.MenuFreestuffNews.Size = New System.Drawing.Size(241, 22)
        Me.MenuFreestuffNews.Text = "Free Stuff Area &News..."
        Me.MenuFreestuffNews.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBtnAddFiles, Me.TSBtnRemoveFiles, Me.TSbtnStartStopScript, Me.ToolStripSeparator2, Me.TSBtnHomepPage, Me.TSBtnContactUs, Me.ToolStripSeparator1, Me.TSBtnAbout, Me.ToolStripSeparator4, Me.TSBtnFreeProfessionalPhotoEditor, Me.TsBtnDonate})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(992, 41)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSBtnAddFiles
        '
        Me.TSBtnAddFiles.Image = CType(resources.GetObject("TSBtnAddFiles.Image"), System.Drawing.Image)
        Me.TSBtnAddFiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBtnAddFiles.Name = "TSBtnAddFiles"
        Me.TSBtnAddFiles.Size = New System.Drawing.Size(126, 38)
        Me.TSBtnAddFiles.Text = "Add Files to List"
        '
        'TSBtnRemoveFiles
        '
        Me.TSBtnRemoveFiles.Image = CType(resources.GetObject("TSBtnRemoveFiles.Image"), System.Drawing.Image)
        Me.TSBtnRemoveFiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBtnRemoveFiles.Name = "TSBtnRemoveFiles"
        Me.TSBtnRemoveFiles.Size = New System.Drawing.Size(211, 38)
        Me.TSBtnRemoveFiles.Text = "Remove Selected Files From List"
        '
        'TSbtnStartStopScript
        '
        Me.TSbtnStartStopScript.Image = CType(resources.GetObject("TSbtnStartStopScript.Image"), System.Drawing.Image)
        Me.TSbtnStartStopScript.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSbtnStartStopScript.Name = "TSbtnStartStopScript"
        Me.TSbtnStartStopScript.Size = New System.Drawing.Size(84, 38)
        Me.TSbtnStartStopScript.Text = "Execute"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 41)
        '
        'TSBtnHomepPage
        '
        Me.TSBtnHomepPage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBtnHomepPage.Image = CType(resources.GetObject("TSBtnHomepPage.Image"), System.Drawing.Image)
        Me.TSBtnHomepPage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBtnHomepPage.Name = "TSBtnHomepPage"
        Me.TSBtnHomepPage.Size = New System.Drawing.Size(36, 38)
        Me.TSBtnHomepPage.Text = "Program's Website..."
        '
        'TSBtnContactUs
        '
        Me.TSBtnContactUs.AutoSize = False
        Me.TSBtnContactUs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBtnContactUs.Image = CType(resources.GetObject("TSBtnContactUs.Image"), System.Drawing.Image)
        Me.TSBtnContactUs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBtnContactUs.Name = "TSBtnContactUs"
        Me.TSBtnContactUs.Size = New System.Drawing.Size(36, 38)
        Me.TSBtnContactUs.Text = "Contact Us/Support"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 41)
        '
        'TSBtnAbout
        '
        Me.TSBtnAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBtnAbout.Image = CType(resources.GetObject("TSBtnAbout.Image"), System.Drawing.Image)
        Me.TSBtnAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBtnAbout.Name = "TSBtnAbout"
        Me.TSBtnAbout.Size = New System.Drawing.Size(36, 38)
        Me.TSBtnAbout.Text = "About"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 41)
        '
        'TSBtnFreeProfessionalPhotoEditor
        '
        Me.TSBtnFreeProfessionalPhotoEditor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBtnFreeProfessionalPhotoEditor.Image = CType(resources.GetObject("TSBtnFreeProfessionalPhotoEditor.Image"), System.Drawing.Image)
        Me.TSBtnFreeProfessionalPhotoEditor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBtnFreeProfessionalPhotoEditor.Name = "TSBtnFreeProfessionalPhotoEditor"
        Me.TSBtnFreeProfessionalPhotoEditor.Size = New System.Drawing.Size(36, 38)
        Me.TSBtnFreeProfessionalPhotoEditor.Text = "Free Professional Photo Editor"
        '
        'TsBtnDonate
        '
        Me.TsBtnDonate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsBtnDonate.Image = CType(resources.GetObject("TsBtnDonate.Image"), System.Drawing.Image)
        Me.TsBtnDonate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBtnDonate.Name = "TsBtnDonate"
        Me.TsBtnDonate.Size = New System.Drawing.Size(36, 38)
        Me.TsBtnDonate.Text = "Donate Us"
        '
        'VisualStyler1
        '
        Me.VisualStyler1.HostForm = Me
        Me.VisualStyler1.License = CType(resources.GetObject("VisualStyler1.License"), SkinSoft.VisualStyler.Licensing.VisualStylerLicense)
        Me.VisualStyler1.LoadVisualStyle(Nothing, "Office2010 (Blue).vssf")
        '
        'CtlPosBasicBatch1
        '
        Me.CtlPosBasicBatch1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtlPosBasicBatch1.Location = New System.Drawing.Point(3, 68)
        Me.CtlPosBasicBatch1.Name = "CtlPosBasicBatch1"
        Me.CtlPosBasicBatch1.Size = New System.Drawing.Size(983, 594)
        Me.CtlPosBasicBatch1.TabIndex = 0
        '
        'TimerMessager
        '
        Me.TimerMessager.Interval = 500
        '
        'MenuFreeStuffGetPerfectPhoto
        '
        Me.MenuFreeStuffGetPerfectPhoto.Name = "MenuFreeStuffGetPerfectPhoto"
        Me.MenuFreeStuffGetPerfectPhoto.Size = New System.Drawing.Size(241, 22)
        Me.MenuFreeStuffGetPerfectPhoto.Text = "&Get Perfect Photo AI Tool"
        '
        'MenuFreeStuffRalteVelSNAP
        '
        Me.MenuFreeStuffRalteVelSNAP.Name = "MenuFreeStuffRalteVelSNAP"
        Me.MenuFreeStuffRalteVelSNAP.Size = New System.Drawing.Size(241, 22)
        Me.MenuFreeStuffRalteVelSNAP.Text = "Photo Pos &SNAP!"
        '
        'MenuFreeStuffOnlinePhotoCrop
        '
        Me.MenuFreeStuffOnlinePhotoCrop.Name = "MenuFreeStuffOnlinePhotoCrop"
        Me.MenuFreeStuffOnlinePhotoCrop.Size = New System.Drawing.Size(241, 22)
        Me.MenuFreeStuffOnlinePhotoCrop.Text = "Online Photo &Crop"
        '
        'FrmPosBatchPhotosResizer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 666)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.CtlPosBasicBatch1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmPosBatchPhotosResizer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pos Batch Photos Resizer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.VisualStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CtlPosBasicBatch1 As PosIpCtl_2010.CtlPosBasicBatch
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MeuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHomePage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuContactUs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuDonateUs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuAboutUs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFreeStuff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFreestuffArea As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFreestuffNews As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSBtnHomepPage As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBtnContactUs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBtnAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents VisualStyler1 As SkinSoft.VisualStyler.VisualStyler
    Friend WithEvents TSBtnAddFiles As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBtnRemoveFiles As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSbtnStartStopScript As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsBtnDonate As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuFreeProfessionalPhotoEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBtnFreeProfessionalPhotoEditor As System.Windows.Forms.ToolStripButton
    Friend WithEvents TimerMessager As System.Windows.Forms.Timer
    Friend WithEvents MenuFreeStuffGetPerfectPhoto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFreeStuffRalteVelSNAP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFreeStuffOnlinePhotoCrop As System.Windows.Forms.ToolStripMenuItem

End Class
