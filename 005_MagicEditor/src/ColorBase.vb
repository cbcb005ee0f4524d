' Converts between System.Drawing colors and a hue, luminance and saturation triple in which each
' part runs from 0 to 240, and derives a background color from a theme color. RGB to HLS scales
' the framework's GetHue, GetBrightness and GetSaturation values. HLS to RGB is computed in
' integer arithmetic by HLSToRGB together with zHueToRGB. GetBackColorByThemeColor goes through
' both directions and changes only the luminance.
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Math
Imports System.Windows.Forms.Control
Module ColorBase
    '-- original RGB ranged from 0 to 255
    Private kRGBmax As Integer = 255
    '-- original hls ranged from 0 to 240

    Private kHLSmax As Integer = 240

    '-- my given scale that is assigned value later
    Dim HLSmax As Integer = 0


    Public Function ColorFromHLS(ByVal hue As Integer, ByVal luminance As Integer, ByVal saturation As Integer) As Color
        ColorFromHLS = ColorHLSToRGB(hue, luminance, saturation)
    End Function

    Private Function GetColorHue(ByVal color As Color) As Integer
        ' GetHue returns degrees from 0 to 360, so the factor 240/360 maps 180 degrees to 120.
        Return Round((color.GetHue) * (kHLSmax / 360))
    End Function
    'eventually about color level
    Private Function GetColorLuminance(ByVal color As Color) As Integer
        Return Round(color.GetBrightness * kHLSmax)
    End Function
    'eventually about color depth
    Private Function GetColorSaturation(ByVal color As Color) As Integer
        Return Round(color.GetSaturation * kHLSmax)
    End Function
    Public Sub ColorRGBToHLS(ByVal color As Color, ByRef hue As Integer, ByRef luminance As Integer, ByRef saturation As Integer)
        '-- obtain the 3 essential color factors
        hue = GetColorHue(color)
        luminance = GetColorLuminance(color)
        saturation = GetColorSaturation(color)

    End Sub
    '-- ConvertColor according to color hue luminance saturation
    Public Function ColorHLSToRGB(ByVal hue As Integer, ByVal luminance As Integer, ByVal saturation As Integer) As Color

        Return HLSToRGB(hue, luminance, saturation)
    End Function

    Public Function HLSToRGB(ByVal hue As Integer, ByVal luminance As Integer, ByVal saturation As Integer) As Color
        Dim R, G, B, Magic1, Magic2, Half, Third As Integer

        ' HLSmax starts at 0 and is set here on first use. zHueToRGB reads it, so that function
        ' gives correct results only when reached through this one.
        If HLSmax = 0 Then HLSmax = kHLSmax

        ' With no saturation the color is a grey whose three channels all equal the luminance
        ' scaled to 0 to 255, so luminance 240 gives 255.
        If (saturation = 0) Then
            R = luminance * kRGBmax / HLSmax
            G = R
            B = R
        Else
            Half = HLSmax / 2
            Third = HLSmax / 3

            ' Worked case for hue 0, luminance 120, saturation 240: Magic2 = (120*480+120)\240 =
            ' 240 and Magic1 = 0. zHueToRGB then returns 240 for red (hue 80), 0 for green (hue 0)
            ' and 0 for blue (hue -80 wraps to 160), so the result is pure red, 255,0,0.
            If (luminance <= Half) Then
                Magic2 = (luminance * (HLSmax + saturation) + Half) \ HLSmax
            Else
                Magic2 = luminance + (saturation - (luminance * saturation + Half) \ HLSmax)
            End If
            Magic1 = 2 * luminance - Magic2

            ' Red and blue sample the hue a third of the circle (80) on either side of green.
            ' Adding Half before the integer division rounds to the nearest value instead of
            ' truncating.
            R = (zHueToRGB(Magic1, Magic2, hue + Third) * kRGBmax + Half) \ HLSmax
            G = (zHueToRGB(Magic1, Magic2, hue) * kRGBmax + Half) \ HLSmax
            B = (zHueToRGB(Magic1, Magic2, hue - Third) * kRGBmax + Half) \ HLSmax
        End If
        'Make sure values of R, G, B are within range
        If R > kRGBmax Then R = kRGBmax
        If G > kRGBmax Then G = kRGBmax
        If B > kRGBmax Then B = kRGBmax
        Return Color.FromArgb(R, G, B)
    End Function


    Private Function zHueToRGB(ByVal n1 As Integer, ByVal n2 As Integer, ByVal hue As Integer) As Integer

        'Make sure Hue is a valid value
        If (hue < 0) Then
            hue = hue + HLSmax
        End If
        If (hue > HLSmax) Then
            hue = hue - HLSmax
        End If

        'Return value according to new Hue position
        If (hue < HLSmax / 6) Then
            Return (n1 + (((n2 - n1) * hue + HLSmax / 12) \ (HLSmax / 6)))
        ElseIf (hue < HLSmax / 2) Then
            Return (n2)
        ElseIf (hue < HLSmax * 2 / 3) Then
            Return (n1 + (((n2 - n1) * (HLSmax * 2 / 3 - hue) + HLSmax / 12) \ (HLSmax / 6)))
        Else
            Return (n1)
        End If
    End Function

    Function GetColorInteger(ByVal mColor As Color) As String

        ' Pads each channel to two hex digits and joins them as RRGGBB with no leading '#'. For
        ' example, R=10, G=255, B=0 gives 0AFF00.
        Dim ColorString As String = IIf(Hex$(mColor.R).Length = 1, "0" & Hex$(mColor.R), Hex$(mColor.R))  ' Red
        ColorString &= IIf(Hex$(mColor.G).Length = 1, "0" & Hex$(mColor.G), Hex$(mColor.G))    ' Green
        ColorString &= IIf(Hex$(mColor.B).Length = 1, "0" & Hex$(mColor.B), Hex$(mColor.B))    ' Blue



        Return ColorString


    End Function

    Function GetBackColorByThemeColor(ByVal mThemeColor As Color, ByVal mL As Byte) As Color
        Dim Color_H, Color_L, Color_S As Byte
        ' Keeps the theme color's hue and saturation and replaces only its luminance with mL.
        ColorRGBToHLS(mThemeColor, Color_H, Color_L, Color_S)
        Color_L = mL
        Return ColorHLSToRGB(Color_H, Color_L, Color_S)
    End Function

    Function GetBackColorByThemeColor(ByVal mThemeColor As Color) As Color
        Dim Color_H, Color_L, Color_S As Byte
        ColorRGBToHLS(mThemeColor, Color_H, Color_L, Color_S)
        ' Moves the luminance far from its original value so the background contrasts with the
        ' theme color. A luminance of 50 becomes 198, 200 becomes 52, and anything from 92 to 148
        ' becomes 200.
        If (Color_L < 92) Then
            Color_L = Color_L + 148
        ElseIf (Color_L > 148) Then
            Color_L = Color_L - 148
        Else : Color_L = 200
        End If
        Return ColorHLSToRGB(Color_H, Color_L, Color_S)
    End Function
End Module
