Namespace My.Resources

    'This class serves the images of Resources.resx to the forms.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Text_File_Joiner.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Document_Cpy_Add_16x16_72() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Document_Cpy_Add_16x16_72"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Document_Cpy_Save_16x16_72() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Document_Cpy_Save_16x16_72"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Turn_Down_12x12_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Turn_Down_12x12_32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Turn_Up_12x12_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Turn_Up_12x12_32"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
