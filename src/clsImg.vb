''' <summary>
''' Pairs an Image with a bounding Rectangle and two flags that start False, all as plain get/set
''' properties with no drawing or disposal.
''' </summary>
Public Class clsImg

    Private _img As Image
    Private _boundsRect As Rectangle
    Private _regionDrawn As Boolean = False
    Private _f2Open As Boolean = False

    Public Property img() As Image
        Get
            Return _img
        End Get
        Set(ByVal value As Image)
            _img = value
        End Set
    End Property

    ''' <summary>
    ''' Rectangle is a value type, so boundsRect returns a copy. Changing X on that copy leaves the
    ''' stored bounds unchanged until the whole rectangle is reassigned.
    ''' </summary>
    Public Property boundsRect() As Rectangle
        Get
            Return _boundsRect
        End Get
        Set(ByVal value As Rectangle)
            _boundsRect = value
        End Set
    End Property


    Public Property regionDrawn() As Boolean
        Get
            Return _regionDrawn
        End Get
        Set(ByVal value As Boolean)
            _regionDrawn = value
        End Set
    End Property

    Public Property f2Open() As Boolean
        Get
            Return _f2Open
        End Get
        Set(ByVal value As Boolean)
            _f2Open = value
        End Set
    End Property

End Class
