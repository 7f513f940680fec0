Imports System.Math
Module Module1

    Public R As Single
    Public A As Single
    Public Alpha As Single
    Public Beta As Single
    Public Gamma As Single
    ''' <summary>
    ''' Only indices 0 to 23 are read when the chart is drawn.
    ''' </summary>
    Public R0(30) As Single
    Public R1(30) As Single
    Public R2(30) As Single
    Public R3(30) As Single
    Public R4(30) As Single
    Public R5(30) As Single

    ''' <summary>
    ''' Fills indices 0 to 23 of R0 to R5 for the latitude Beta; index Z stands for the sun's
    ''' declination Alpha = Z * 2 - 23, Gamma is the sun's noon elevation.
    ''' </summary>
    Public Sub Berechnen()
        Dim Z As Integer
        For Z = 0 To 23
            Alpha = Z * 2 - 23
            Gamma = 90 - Abs(Beta - Alpha)
            If Gamma < 0 Then
                ' Polar night: the noon sun stays below the horizon.
                R0(Z) = 0 : R1(Z) = 0 : R2(Z) = 0 : R3(Z) = 0 : R4(Z) = 0 : R5(Z) = 0
            Else
                R0(Z) = 100 * Sin(Gamma * PI / 180)
                R1(Z) = 100 * Cos(Gamma * PI / 180)
                R2(Z) = 100 * Sin((Gamma + 15) * PI / 180)
                R3(Z) = 100 * Sin((Gamma + 30) * PI / 180)
                R4(Z) = 100 * Sin((Gamma + 45) * PI / 180)
                R5(Z) = (R0(Z) + R1(Z)) / 2
            End If
        Next
    End Sub

End Module
