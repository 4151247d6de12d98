''' <summary>
''' Holds five public four-byte arrays with no behavior; a bound of 3 gives indices 0 through 3.
''' </summary>
Public Class ClassSpEqDspData
    Public a1(3) As Byte
    Public a2(3) As Byte
    Public b0(3) As Byte
    Public b1(3) As Byte
    Public b2(3) As Byte
End Class
