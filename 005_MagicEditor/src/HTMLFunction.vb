Imports System.Drawing.Color
Public Module HTMLFunction

    'The Function was designed for editor or other controls that displays code in HTML Base.
    'We always need to conver code to HTML string to show the code with colors.
    'We need to conver this set of char to certain chars ,
    'Because there are some chars in HTML with certain meanings e.g. <> 2 spaces...
    '&  --> &amp;
    '<  --> &lt;
    '>  --> &gt;
    '    --> &nbsp;
    'i add this function to storage such conversions.
    'all function with grammar like Function GetHTML*(...) will return a single line of String
    Function GetHTMLString(ByVal InputString As String, Optional ByVal InPRE As Boolean = True) As String

        'This Function will not convert all tabs, in HTML you should convert tab to two spaces.
        'And the Break line in HTML is <BR>.
        'All below are something different: 
        'in HTML You can not use String like <TAG>HTML Contents</TAG> inside a single line.
        'We have two choose: 1. Add <BR> at the end of INputString 
        'Or 2. Let this Function plus the SpaceCount to help to add End Of the text.

        Dim ReturnString As String = InputString.Replace("&", "&amp;")
        ' This runs after the & replacement so the & inside each new entity is not escaped a
        ' second time.
        ReturnString = ReturnString.Replace("<", "&lt;")
        ReturnString = ReturnString.Replace(">", "&gt;")
        'OK ,We need to use <BR>


        ReturnString = ReturnString.Replace(vbCrLf, "<BR>")

        ' Inside PRE, spaces stay as typed. Elsewhere every space becomes &nbsp; so runs of spaces
        ' are not collapsed. Tabs and a lone CR or LF are left unchanged.
        If Not InPRE Then ReturnString = ReturnString.Replace(Space(1), "&nbsp;")

        'We use vbCrLf to simpley the code here, because we want to save the place so that we don't have to read the next line
        'to find the tail of current line, our HTML we generate now is liked this:
        '<FONT style="font-size:12pt; background-color:#B0E0E6; color:#0000FF;font-family:consoles">1 Dim i As Interger</FONT><BR>
        '(head contents)(code)(tail)<BR>
        'To read <BR> is more simpler than reading vbcrlf, modify the line if you have better way to do this. at last line.
        Return ReturnString
    End Function

    'This Function is used for GetHTMLColor.
    Function GetHTMLColor(ByVal mColor As Color) As String

        ' Same hex as GetColorInteger with a leading '#'; pure red gives "#FF0000".
        Dim HTML As String = "#" & IIf(Hex$(mColor.R).Length = 1, "0" & Hex$(mColor.R), Hex$(mColor.R))  ' Red
        HTML &= IIf(Hex$(mColor.G).Length = 1, "0" & Hex$(mColor.G), Hex$(mColor.G))    ' Green
        HTML &= IIf(Hex$(mColor.B).Length = 1, "0" & Hex$(mColor.B), Hex$(mColor.B))    ' Blue

        Return HTML

    End Function
End Module
