''' <summary>
''' Holds a rectangle's position and extent, and the constructor also derives its far corner and
''' Size/Point copies; for example X=10, WIDTH=30 gives X2=40, and fields set afterwards don't
''' update the derived ones.
''' </summary>
Public Structure CRD
    Dim X As Integer
    Dim Y As Integer
    Dim HEIGHT As Integer
    Dim WIDTH As Integer
    Dim X2 As Integer
    Dim Y2 As Integer
    Dim SIZE As Size
    Dim LOCATION As Point

    Sub New(ByVal X As Integer, ByVal Y As Integer, ByVal WIDTH As Integer, ByVal HEIGHT As Integer)
        Me.X = X
        Me.Y = Y
        Me.WIDTH = WIDTH
        Me.HEIGHT = HEIGHT
        X2 = X + WIDTH
        Y2 = Y + HEIGHT
        SIZE = New Size(WIDTH, HEIGHT)
        LOCATION = New Point(X, Y)
    End Sub
End Structure
