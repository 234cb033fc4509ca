Imports System.Math

''' <summary>
''' Represents a 3D Point.
''' </summary>
Public Class Point3D
    ''' <summary>
    ''' Creates a new 3D point.
    ''' </summary>
    ''' <param name="x">Value for the X axis.</param>
    ''' <param name="y">Value for the Y axis.</param>
    ''' <param name="z">Value for the Z axis.</param>
    Public Sub New(ByVal x As Double, ByVal y As Double, ByVal z As Double)
        ' The values go through the properties, so they end up in the protected fields below.
        Me.X = x
        Me.Y = y
        Me.Z = z
    End Sub
    ''' <summary>
    ''' These are protected, so derived classes can change the coordinates without using the
    ''' properties.
    ''' </summary>
    Protected m_x As Double
    Protected m_y As Double
    Protected m_z As Double


    ''' <summary>
    ''' The X coordinate.
    ''' </summary>
    Public Property X() As Double
        Get
            Return Me.m_x
        End Get
        Set(ByVal value As Double)
            Me.m_x = value
        End Set
    End Property


    ''' <summary>
    ''' The Y coordinate.
    ''' </summary>
    Public Property Y() As Double
        Get
            Return Me.m_y
        End Get
        Set(ByVal value As Double)
            Me.m_y = value
        End Set
    End Property


    ''' <summary>
    ''' The Z coordinate.
    ''' </summary>
    Public Property Z() As Double
        Get
            Return Me.m_z
        End Get
        Set(ByVal value As Double)
            Me.m_z = value
        End Set
    End Property


    ''' <summary>
    ''' Creates a new 3D point, rotated on the X axis.
    ''' </summary>
    ''' <param name="angle">Amount to rotate (in degrees).</param>
    ''' <returns>A new Point3D object.</returns>
    Public Function RotateX(ByVal angle As Integer) As Point3D
        ' https://en.wikipedia.org/wiki/Rotation_matrix
        Dim rad As Double, cosa As Double, sina As Double, y As Double, z As Double

        ' Degrees are converted to radians. For example, 90 gives π/2.
        rad = angle * Math.PI / 180
        cosa = Cos(rad)
        sina = Sin(rad)
        ' Rotation about X leaves X unchanged. For example, (0,1,0) at 90 degrees becomes about
        ' (0,0,1).
        y = Me.Y * cosa - Me.Z * sina
        z = Me.Y * sina + Me.Z * cosa

        ' A new point is returned and this instance is left unchanged.
        Return New Point3D(Me.X, y, z)
    End Function

    ''' <summary>
    ''' Creates a new 3D point, rotated on the Y axis.
    ''' </summary>
    ''' <param name="angle">Amount to rotate (in degrees).</param>
    ''' <returns>A new Point3D object.</returns>
    Public Function RotateY(ByVal angle As Integer) As Point3D
        ' https://en.wikipedia.org/wiki/Rotation_matrix
        Dim rad As Double, cosa As Double, sina As Double, x As Double, z As Double

        rad = angle * Math.PI / 180
        cosa = Cos(rad)
        sina = Sin(rad)
        ' For example, (1,0,0) at 90 degrees becomes about (0,0,-1).
        z = Me.Z * cosa - Me.X * sina
        x = Me.Z * sina + Me.X * cosa

        Return New Point3D(x, Me.Y, z)
    End Function

    ''' <summary>
    ''' Creates a new 3D point, rotated on the Z axis.
    ''' </summary>
    ''' <param name="angle">Amount to rotate (in degrees).</param>
    ''' <returns>A new Point3D object.</returns>
    Public Function RotateZ(ByVal angle As Integer) As Point3D
        ' https://en.wikipedia.org/wiki/Rotation_matrix
        Dim rad As Double, cosa As Double, sina As Double, x As Double, y As Double

        rad = angle * Math.PI / 180
        cosa = Cos(rad)
        sina = Sin(rad)
        ' For example, (1,0,0) at 90 degrees becomes about (0,1,0).
        x = Me.X * cosa - Me.Y * sina
        y = Me.X * sina + Me.Y * cosa

        Return New Point3D(x, y, Me.Z)
    End Function

    ''' <summary>
    ''' Projects a 3D point on 2D space.
    ''' </summary>
    ''' <param name="viewWidth">The width of the viewport.</param>
    ''' <param name="viewHeight">The height of the viewport.</param>
    ''' <param name="fov">The point's field of view.</param>
    ''' <param name="viewDistance">The point's view distance.</param>
    ''' <returns>A new Point3D object.</returns>
    Public Function Project(ByVal viewWidth, ByVal viewHeight, ByVal fov, ByVal viewDistance)
        ' https://en.wikipedia.org/wiki/3D_projection#Perspective_projection
        Dim factor As Double, x As Double, y As Double

        ' Perspective scale. For example, fov 256, viewDistance 4 and Z 0 give 64. When Z equals
        ' -viewDistance the divisor is zero.
        factor = fov / (viewDistance + Me.Z)
        ' The result is shifted so that the origin lands at the viewport centre. For example, X 1,
        ' factor 64 and width 640 give 384.
        x = Me.X * factor + viewWidth / 2
        y = Me.Y * factor + viewHeight / 2

        ' Z is passed through unchanged.
        Return New Point3D(x, y, Me.Z)
    End Function

End Class
