' Computes the liquid volume held in tanks of several shapes at a liquid level fd, and flow from a
' head fd using power-law equations. The tank functions halve any diameter they receive to get a
' radius. Below a transition height, they shrink the cross-section in proportion to the level.
' Above it, they add a straight section to the full lower part. The functions share no state and
' can be called in any order.
Imports System.Math

Module Module2

    Public Function SCTWHB(ByVal fd As Double, ByVal f3 As Double, ByVal f4 As Double) As Double
        ' After halving, f3 is the radius. Above the dish height f4, the volume is a full
        ' spherical-cap bottom plus a cylinder of height fd - f4.
        f3 = f3 / 2 : Dim a, b, c As Double
        If fd > f4 Then
            a = PI * f4 * ((3 * f3 ^ 2) + f4 ^ 2) / 6
            b = PI * f3 ^ 2 * (fd - f4)
            c = b + a
        Else
            ' Below the dish height, the cap radius scales linearly with the level: f4 = 2 and fd
            ' = 1 halve the radius.
            f3 = f3 * fd / f4
            f4 = fd
            c = PI * f4 * ((3 * f3 ^ 2) + f4 ^ 2) / 6
        End If
        SCTWHB = c
    End Function

    Public Function SCTWCB(ByVal fd As Double, ByVal f3 As Double, ByVal f4 As Double, ByVal f5 As Double) As Double
        ' Above height f5, the volume is a frustum with radii f3 and f4 plus a cylinder of radius
        ' f3.
        f3 = f3 / 2 : f4 = f4 / 2 : Dim a, b, c As Double
        If fd > f5 Then
            b = PI * f5 * (f3 ^ 2 + f4 ^ 2 + f3 * f4) / 3
            a = PI * f3 ^ 2 * (fd - f5)
            c = a + b
        Else
            ' The radius at the level grows from f4 at the bottom to f3 at f5. If f3 is not larger
            ' than f4, it stays f3.
            If f3 > f4 Then a = f3 - f4 Else a = 0
            f3 = f3 - a + (a * fd) / f5
            f5 = fd
            c = PI * f5 * (f3 ^ 2 + f4 ^ 2 + f3 * f4) / 3
        End If
        SCTWCB = c
    End Function

    Public Function SRT(ByVal fd As Double, ByVal f2 As Double, ByVal f3 As Double, ByVal f4 As Double, ByVal f5 As Double, ByVal f6 As Double) As Double
        Dim a, b, c As Double
        ' The lower section's volume is the mean of top area f2*f3 and bottom area f4*f5, times
        ' its height. Example: f2=4, f3=3, f4=2, f5=1, f6=2, fd=1 interpolates the sides to 3 and
        ' 2, giving mean area 4 and volume 4.
        If fd > f6 Then
            a = (f2 * f3 + f4 * f5) / 2
            b = a * f6
            c = f2 * f3 * (fd - f6) + b
        Else
            f2 = f4 + (f2 - f4) * fd / f6
            b = f5 + (f3 - f5) * fd / f6
            a = (f2 * b + f4 * f5) / 2
            c = a * fd
        End If
        SRT = c
    End Function

    Public Function HCT(ByVal fd As Double, ByVal f2 As Double, ByVal f3 As Double, ByVal f4 As Double) As Double
        ' f5 is the shell radius. The level is capped at the diameter, and the head depth f4 at
        ' 3*f5, so that 3*f5 - f4 stays non-negative.
        Dim f5, a, b As Double : f5 = f2 / 2 : If fd > f2 Then fd = f2
        If f4 > 3 * f5 Then f4 = 3 * f5
        ' a is half of one cap volume. 2*c grows linearly with the level, equalling one cap at
        ' half full and two caps when full.
        a = PI / 6 * f4 ^ 2 * (3 * f5 - f4) : Dim c, d As Double
        If fd < f5 Then b = fd / f5 : c = a * b Else b = (fd - f5) / f5 : c = (a * b) + a
        ' d is the filled circular segment area. Above the centre, the empty segment of height
        ' 2*f5 - fd is taken from the full circle, so fd = f5 gives half the circle.
        If fd < f5 Then b = f5 - fd : d = f5 * f5 * Math.Acos(b / f5) - b * Math.Sqrt(f5 * f5 - b * b) Else b = fd - f5 : d = f5 * f5 * Math.Acos(b / f5) - b * Math.Sqrt(f5 * f5 - b * b) : d = PI * f5 * f5 - d
        d = d * f3 : c = 2 * c + d
        HCT = c
    End Function

    Public Function ST(ByVal fd As Double, ByVal f2 As Double) As Double
        f2 = f2 / 2 : Dim x As Double
        ' Gives the spherical cap of height fd in a sphere of diameter f2; fd is not clamped.
        x = PI / 3 * fd ^ 2 * (3 * f2 - fd)
        Return x
    End Function

    Public Function Equation1(ByVal fd As Double, ByVal f2 As Double, ByVal f3 As Double) As Double
        ''Q=k*Head^n 
        Dim x As Double
        x = f2 * (fd ^ f3)
        Return x
    End Function

    Public Function Equation2(ByVal fd As Double, ByVal f2 As Double, ByVal f3 As Double, ByVal f4 As Double) As Double
        ''Q=k*LHⁿ
        Dim x As Double
        x = f2 * f4 * (fd ^ f3)
        Return x
    End Function

    Public Function Equation3(ByVal fd As Double, ByVal f2 As Double, ByVal f3 As Double, ByVal f4 As Double, ByVal f5 As Double) As Double
        '**************Q=K[L-XH]Hⁿ
        Dim i As Double = f4 - (fd * f5)

        ' A negative L - XH is set to zero, so this factor does not go below zero.
        If (f5 * fd > f4) Then i = 0
        Dim x As Double
        x = f2 * i * (fd ^ f3)
        Return x
    End Function

    Public Function Equation4(ByVal fd As Double, ByVal f2 As Double, ByVal f3 As Double, ByVal f4 As Double, ByVal f5 As Double) As Double
        'Q=k*(H/D)ⁿ¹Dⁿ²
        Dim j As Double
        ' H/D is capped at 1. Example: fd = 2, f4 = 4 gives 0.5.
        If fd > f4 Then j = 1 Else j = fd / f4
        Dim x As Double
        x = f2 * (j ^ f3) * (f4 ^ f5)
        Return x
    End Function

    Public Function Equation5(ByVal fd As Double, ByVal f2 As Double, ByVal f3 As Double, ByVal f4 As Double, ByVal f5 As Double) As Double

        Dim x As Double
        ' Unlike Equation4, exponent f5 applies to fd and f3 to f4.
        x = f2 * (fd ^ f5) * (f4 ^ f3)
        Return x

    End Function

    Public Function Equation6(ByVal fd As Double, ByVal f2 As Double, ByVal f3 As Double, ByVal f4 As Double) As Double
        '**************Q=K[L-XH]Hⁿ
        Dim i As Double = f4 - (fd * 0.2)

        ' Matches Equation3 with X fixed at 0.2. Example: fd = 10, f4 = 3 gives factor 1.
        If (0.2 * fd > f4) Then i = 0
        Dim x As Double
        x = f2 * i * (fd ^ f3)
        Return x
    End Function

End Module
