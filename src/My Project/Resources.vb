' Placeholder art: the program's pictures are missing, so each resource is a blank image of the
' size of the picture box that shows it. Each is made once and then shared.
Namespace My.Resources

    ''' <summary>
    ''' The attribute keeps the module name out of member lists, so callers write My.Resources.XLK.
    ''' </summary>
    <HideModuleName()>
    Friend Module Resources

        ''' <summary>
        ''' Keyed by the name each property passes in. An image is made on first read, and every
        ''' later read returns that same Bitmap object, so a change to it or disposing it affects
        ''' every user.
        ''' </summary>
        Private ReadOnly Images As New Dictionary(Of String, Bitmap)

        ''' <summary>
        ''' Width and Height count only on the first call for a Name; later calls return the stored
        ''' bitmap whatever size they pass. A new Bitmap has every pixel zero, which is fully
        ''' transparent.
        ''' </summary>
        Private Function Blank(ByVal Name As String, ByVal Width As Integer, ByVal Height As Integer) As Bitmap
            If Not Images.ContainsKey(Name) Then Images(Name) = New Bitmap(Width, Height)
            Return Images(Name)
        End Function

        ''' <summary>
        ''' XLK and XLK1 are 15×18.
        ''' </summary>
        Friend ReadOnly Property XLK As Bitmap
            Get
                Return Blank("XLK", 15, 18)
            End Get
        End Property
        Friend ReadOnly Property XLK1 As Bitmap
            Get
                Return Blank("XLK1", 15, 18)
            End Get
        End Property
        ''' <summary>
        ''' c1 and c2 share the same 30×30 size.
        ''' </summary>
        Friend ReadOnly Property c1 As Bitmap
            Get
                Return Blank("c1", 30, 30)
            End Get
        End Property
        Friend ReadOnly Property c2 As Bitmap
            Get
                Return Blank("c2", 30, 30)
            End Get
        End Property
        Friend ReadOnly Property Gray_ULight As Bitmap
            Get
                Return Blank("Gray_ULight", 16, 16)
            End Get
        End Property
        Friend ReadOnly Property LED亮 As Bitmap
            Get
                Return Blank("LED亮", 16, 16)
            End Get
        End Property
        ''' <summary>
        ''' Each name and its _click partner are both 49×29, so swapping one for the other keeps the
        ''' picture box's layout.
        ''' </summary>
        Friend ReadOnly Property _man As Bitmap
            Get
                Return Blank("_man", 49, 29)
            End Get
        End Property
        Friend ReadOnly Property _man_click As Bitmap
            Get
                Return Blank("_man_click", 49, 29)
            End Get
        End Property
        Friend ReadOnly Property _auto As Bitmap
            Get
                Return Blank("_auto", 49, 29)
            End Get
        End Property
        Friend ReadOnly Property _auto_click As Bitmap
            Get
                Return Blank("_auto_click", 49, 29)
            End Get
        End Property
        Friend ReadOnly Property _reset As Bitmap
            Get
                Return Blank("_reset", 49, 29)
            End Get
        End Property
        Friend ReadOnly Property _reset_click As Bitmap
            Get
                Return Blank("_reset_click", 49, 29)
            End Get
        End Property
        ''' <summary>
        ''' L1 is 5 wide and 39 high, while L2 is 144 wide and 5 high.
        ''' </summary>
        Friend ReadOnly Property L1 As Bitmap
            Get
                Return Blank("L1", 5, 39)
            End Get
        End Property
        Friend ReadOnly Property L2 As Bitmap
            Get
                Return Blank("L2", 144, 5)
            End Get
        End Property
        ''' <summary>
        ''' Lx1 and Lx3 are 42×50, and Lx2 and Lx4 are 18×56.
        ''' </summary>
        Friend ReadOnly Property Lx1 As Bitmap
            Get
                Return Blank("Lx1", 42, 50)
            End Get
        End Property
        Friend ReadOnly Property Lx2 As Bitmap
            Get
                Return Blank("Lx2", 18, 56)
            End Get
        End Property
        Friend ReadOnly Property Lx3 As Bitmap
            Get
                Return Blank("Lx3", 42, 50)
            End Get
        End Property
        Friend ReadOnly Property Lx4 As Bitmap
            Get
                Return Blank("Lx4", 18, 56)
            End Get
        End Property

    End Module

End Namespace
