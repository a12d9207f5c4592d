' Stand-in for Microsoft.VisualBasic.PowerPacks shapes, written for this project.
' It is not Microsoft's code; it provides only what the mivobex sources use.
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>How the inside of an oval or rectangle shape is filled.</summary>
    ''' <remarks>
    ''' The numeric values are this stand-in's own. Values that are not defined here
    ''' (the program assigns -1 in places) are painted as Solid.
    ''' </remarks>
    Public Enum FillStyle
        Solid = 0
        Transparent = 1
        Horizontal = 2
        Vertical = 3
        ForwardDiagonal = 4
        BackwardDiagonal = 5
        Cross = 6
        DiagonalCross = 7
        Percent05 = 8
        Percent10 = 9
        Percent20 = 10
        Percent25 = 11
        Percent30 = 12
        Percent40 = 13
        Percent50 = 14
        Percent60 = 15
        Percent70 = 16
        Percent75 = 17
        Percent80 = 18
        Percent90 = 19
    End Enum

    ''' <summary>Whether an oval or rectangle shape paints its BackColor behind the fill.</summary>
    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    Friend Module FillStyleMap

        ''' <summary>The hatch pattern for a hatched FillStyle, or Nothing for Solid, Transparent and unknown values.</summary>
        Friend Function ToHatch(style As FillStyle) As HatchStyle?
            Select Case style
                Case FillStyle.Horizontal : Return HatchStyle.Horizontal
                Case FillStyle.Vertical : Return HatchStyle.Vertical
                Case FillStyle.ForwardDiagonal : Return HatchStyle.ForwardDiagonal
                Case FillStyle.BackwardDiagonal : Return HatchStyle.BackwardDiagonal
                Case FillStyle.Cross : Return HatchStyle.Cross
                Case FillStyle.DiagonalCross : Return HatchStyle.DiagonalCross
                Case FillStyle.Percent05 : Return HatchStyle.Percent05
                Case FillStyle.Percent10 : Return HatchStyle.Percent10
                Case FillStyle.Percent20 : Return HatchStyle.Percent20
                Case FillStyle.Percent25 : Return HatchStyle.Percent25
                Case FillStyle.Percent30 : Return HatchStyle.Percent30
                Case FillStyle.Percent40 : Return HatchStyle.Percent40
                Case FillStyle.Percent50 : Return HatchStyle.Percent50
                Case FillStyle.Percent60 : Return HatchStyle.Percent60
                Case FillStyle.Percent70 : Return HatchStyle.Percent70
                Case FillStyle.Percent75 : Return HatchStyle.Percent75
                Case FillStyle.Percent80 : Return HatchStyle.Percent80
                Case FillStyle.Percent90 : Return HatchStyle.Percent90
                Case Else : Return Nothing
            End Select
        End Function

    End Module

End Namespace
