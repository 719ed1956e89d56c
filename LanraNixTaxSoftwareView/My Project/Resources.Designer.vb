Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The program's images. No image files ship with the program: each is a blank placeholder
    ''' of the size the forms show it at.
    ''' </summary>
    Friend Module Resources

        Private Function Blank(width As Integer, height As Integer) As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(width, height)
        End Function

        Friend ReadOnly Property quick_help_medium() As Global.System.Drawing.Bitmap
            Get
                Return Blank(48, 48)
            End Get
        End Property

        Friend ReadOnly Property Help_1() As Global.System.Drawing.Bitmap
            Get
                Return Blank(32, 32)
            End Get
        End Property

        Friend ReadOnly Property Help() As Global.System.Drawing.Bitmap
            Get
                Return Blank(32, 32)
            End Get
        End Property

        Friend ReadOnly Property info_black() As Global.System.Drawing.Bitmap
            Get
                Return Blank(16, 16)
            End Get
        End Property

        Friend ReadOnly Property SearchMagnifyingGlassIcon() As Global.System.Drawing.Bitmap
            Get
                Return Blank(16, 16)
            End Get
        End Property
    End Module
End Namespace
