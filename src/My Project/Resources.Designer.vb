Namespace My.Resources

    ''' <summary>
    ''' The images of the project's Resources.resx, read by the window designers.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Windows_Booster_2.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property trash_full_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("trash_full_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Apps_system_software_update_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Apps_system_software_update_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
