Option Strict Off
Option Explicit On
''' <summary>
''' Flattens tag text into "tag;attribute;value" entries. Each tag also adds "tag;value;body".
''' Entries from nested tags get the outer tag name in front, e.g. "a;b;value;text".
''' </summary>
Public Class HbmlEngine

    '機能
    'HTML 形式のタグ文字列を解析して、データの配列に変換します。

    Function getHtbml(ByVal htbml As String) As String()

        Dim htbmlRegexp, attributeRegexp As System.Text.RegularExpressions.Regex
        Const tagRegexp As String = "<\s*(?<1>[^\s<>/]*)(?:\s+(?<2>[^\s<>][^<>]*[^\s<>])|\s*)"
        ' The closing tag must repeat the opening name through \1. Group 4 is the body text; group
        ' 3 holds the nested tags and is filled only when the body contains tags. Group 3 is lazy,
        ' so it ends at the first closing tag of that name and a sibling of the same name stays
        ' apart.
        Const holeRegexp As String = "\s*>\s*(?:(?<4>[^<>]*\S)|(?<4>[^<>]*)(?<3><.*?>)[^<>]*)\s*</\s*\1\s*>"
        ' A self-closed tag leaves groups 3 and 4 empty but still yields a "tag;value;" entry.
        Const slashEndRegexp As String = "\s*/>"
        Const strRegexp As String = tagRegexp & _
                        "(?:" & holeRegexp & "|" & slashEndRegexp & ")"
        Const keyValueRegexp As String = "(?<1>\S+)\s*=\s*(?:""(?<2>[^""]*)""|(?<2>\S+))"

        Dim i As Integer
        Dim matchs, matchs_atr As System.Text.RegularExpressions.Match
        Dim tag, atr, val, sub_htbml, atr_val As String
        ' Entries start at index 1 and end at the first Nothing, which is how the recursive call
        ' below reads its result. At most 500 entries fit.
        Dim ret(500) As String
        Dim sub_ret() As String
        Dim ret_i As Integer
        Dim j As Integer

        htbmlRegexp = New System.Text.RegularExpressions.Regex(strRegexp _
                            , System.Text.RegularExpressions.RegexOptions.Compiled Or _
                                System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        attributeRegexp = New System.Text.RegularExpressions.Regex(keyValueRegexp _
                            , System.Text.RegularExpressions.RegexOptions.Compiled Or _
                                System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        matchs = htbmlRegexp.Match(htbml)
        Do While (matchs.Success)

            'タグです。
            tag = matchs.Groups(1).Value
            'タブの属性とその値です。
            matchs_atr = attributeRegexp.Match(matchs.Groups(2).Value)
            'タブの本文です。
            val = matchs.Groups(4).Value
            'タブの中にタブがある場合その中身です。
            sub_htbml = matchs.Groups(3).Value
            Do While (matchs_atr.Success)
                ret_i = ret_i + 1
                atr = matchs_atr.Groups(1).Value
                atr_val = matchs_atr.Groups(2).Value
                ret(ret_i) = tag & ";" & atr & ";" & atr_val
                matchs_atr = matchs_atr.NextMatch
            Loop
            ret_i = ret_i + 1
            ret(ret_i) = tag & ";value;" & val
            If sub_htbml <> Nothing Then
                sub_ret = getHtbml(sub_htbml)
                j = 1
                Do Until sub_ret(j) = Nothing
                    ret_i = ret_i + 1
                    ret(ret_i) = tag & ";" & sub_ret(j)
                    j = j + 1
                Loop
            End If

            matchs = matchs.NextMatch
        Loop

        getHtbml = ret

    End Function

End Class
