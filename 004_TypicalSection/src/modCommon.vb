Option Strict Off
Option Explicit On

''' <summary>
''' Angle conversions shared by the drawing code.
''' </summary>
Module modCommon

    Public Function DEGRAD(ByVal a As Double) As Double
        Return a * 3.14159265358979 / 180.0
    End Function

    Public Function RADDEG(ByVal a As Double) As Double
        Return a * 180.0 / 3.14159265358979
    End Function

End Module
