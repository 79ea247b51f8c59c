Namespace My.Resources

    '''<summary>
    '''  The program's pictures (blank placeholders), read through My.Resources.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Chitarra.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property gUITAR() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gUITAR"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Epiphone() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Epiphone"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property first() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("first"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property last() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("last"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ARROW6A() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ARROW6A"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ARROW6B() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ARROW6B"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NewPUNTOnero() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NewPUNTOnero"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _10() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_10"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_11"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _12() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_12"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _13() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_13"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _14() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_14"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_20"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _21() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_21"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_22"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _23() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_23"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _30() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_30"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _31() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_31"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_32"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _40() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_40"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _41() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_41"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _50() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_50"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
