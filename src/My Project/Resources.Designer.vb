Namespace My.Resources

    ''' <summary>
    ''' Typed access to the pictures in My Project/Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("BAPLIE_Reader.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property File_Icon() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("File_Icon"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Wheel_Mark2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_Mark2"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
