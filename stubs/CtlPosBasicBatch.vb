' Stand-in for the batch control of PosIpCtl_2010, the maker's image-control library, which can't
' be had here. It lists the batch's photos and resizes them to fit a predefined export template,
' within the free-version file limit.
Namespace PosIpCtl_2010
    Public Class CtlPosBasicBatch
        Inherits UserControl

        Public Enum SimpleBatchAction
            _1_Resize_To_Predefined_Export_Template = 1
        End Enum

        Public FreeVersionMaxFileLimit As Integer
        Public Event FreeVersionLimitationReached(ByVal l_FreeVersionMaxFileLimit As Integer)

        Private ReadOnly ExportTemplates() As Size = {New Size(640, 480), New Size(800, 600), New Size(1024, 768), New Size(1280, 960), New Size(1920, 1080)}
        Private ReadOnly LstFiles As New ListView With {.View = View.Details, .MultiSelect = True, .FullRowSelect = True, .Dock = DockStyle.Fill}
        Private ReadOnly CmbExportTemplate As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Top}

        Public Sub New()
            LstFiles.Columns.Add("File", 500)
            LstFiles.Columns.Add("Result", 300)
            Controls.Add(LstFiles)
            Controls.Add(CmbExportTemplate)
        End Sub

        Public Sub InitControl(ByVal Action As SimpleBatchAction)
            CmbExportTemplate.Items.Clear()
            For Each Template As Size In ExportTemplates
                CmbExportTemplate.Items.Add(Template.Width & " x " & Template.Height)
            Next
            CmbExportTemplate.SelectedIndex = 0
        End Sub

        ''' <summary>
        ''' Returns the folder of the chosen files, or Nothing when the dialog is cancelled.
        ''' </summary>
        Public Function AddFilesToBatch(ByVal LastSelectedFolder As String) As String
            Using Dlg As New OpenFileDialog With {.Multiselect = True, .InitialDirectory = LastSelectedFolder, .Filter = "Image files|*.jpg;*.jpeg;*.png;*.bmp;*.gif;*.tif;*.tiff|All files|*.*"}
                If Dlg.ShowDialog() <> DialogResult.OK Then Return Nothing
                For Each FileName As String In Dlg.FileNames
                    LstFiles.Items.Add(FileName).SubItems.Add("")
                Next
                Return IO.Path.GetDirectoryName(Dlg.FileName)
            End Using
        End Function

        Public Sub RemoveImageFilesFromList()
            Do While LstFiles.SelectedItems.Count > 0
                LstFiles.SelectedItems(0).Remove()
            Loop
        End Sub

        ''' <summary>
        ''' Scales each photo to fit inside the chosen template with its proportions and saves it under
        ''' the same name and format in a folder "Resized" beside it. Over the free-version limit it
        ''' raises FreeVersionLimitationReached and resizes nothing.
        ''' </summary>
        Public Sub ExecuteBatchScript()
            If LstFiles.Items.Count > FreeVersionMaxFileLimit Then
                RaiseEvent FreeVersionLimitationReached(FreeVersionMaxFileLimit)
                Return
            End If
            Dim Template As Size = ExportTemplates(CmbExportTemplate.SelectedIndex)
            For Each Item As ListViewItem In LstFiles.Items
                Try
                    Using Photo As Image = Image.FromFile(Item.Text)
                        Dim Scale As Double = Math.Min(Template.Width / Photo.Width, Template.Height / Photo.Height)
                        Using Resized As New Bitmap(Photo, CInt(Photo.Width * Scale), CInt(Photo.Height * Scale))
                            Dim ResizedFolder As String = IO.Path.Combine(IO.Path.GetDirectoryName(Item.Text), "Resized")
                            IO.Directory.CreateDirectory(ResizedFolder)
                            Resized.Save(IO.Path.Combine(ResizedFolder, IO.Path.GetFileName(Item.Text)), Photo.RawFormat)
                            Item.SubItems(1).Text = Resized.Width & " x " & Resized.Height
                        End Using
                    End Using
                Catch ex As Exception
                    Item.SubItems(1).Text = ex.Message
                End Try
            Next
        End Sub
    End Class
End Namespace
