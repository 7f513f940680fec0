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


End Module
