Namespace My.Resources

    ''' <summary>
    ''' The pictures of the program's windows, from Resources.resx.
    ''' </summary>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("mytora.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property TakbulKartisDayar() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TakbulKartisDayar"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property box_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("box_blue"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
