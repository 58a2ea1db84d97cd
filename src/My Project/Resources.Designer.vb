Namespace My.Resources
    ''' <summary>
    ''' The images of Resources.resx, read through one ResourceManager.
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Pos_Batch_Photos_Resizer.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Home() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Home"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Notepad() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Notepad"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Favorites() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Favorites"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property About() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("About"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Camera_Photo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Camera_Photo"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
