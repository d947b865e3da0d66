''' <summary>
''' Provides 1-based Left, Mid and Right helpers over String.Substring that clamp requests running
''' past the end instead of throwing. Each shared function compares the requested span with the
''' string length and returns the whole string, the tail or an empty string when the span
''' overreaches. The Split function calls the Mid overloads.
''' </summary>
Public Class VBStrings
    ' 文字列を左から指定された長さで切り取ります。
    ' 返り値は切り取られた一部の文字列です。
    ' 文字列の長さが切り取る長さより短いとき、
    ' 返り値は文字列全部になります。
    Public Shared Function Left(ByVal stTarget As String, _
                                ByVal iLength As Integer) As String
        If iLength <= stTarget.Length Then
            Return stTarget.Substring(0, iLength)
        Else
            Return stTarget
        End If
    End Function

    ' 文字列を指定された位置から切り取ります。
    ' 返り値は切り取られた一部の文字列です。
    ' 切り取る位置が文字列の長さより大きいとき、
    ' 返り値は長さ０の文字列（ｽﾄﾘﾝｸﾞ）になります。
    Public Shared Function Mid(ByVal stTarget As String, _
                               ByVal iStart As Integer) As String
        ' Only the upper end is checked: for "abc", iStart 3 returns "c" and iStart 4 returns an
        ' empty string.
        If iStart <= stTarget.Length Then
            ' 切り取る開始位置は、１を基点と考えるため、
            ' Substring へ渡す際には１を引きます。
            Return stTarget.Substring(iStart - 1)
        Else
            Return String.Empty
        End If
    End Function

    ' 文字列を指定された位置から指定された長さで切り取ります。
    ' 返り値は切り取られた一部の文字列です。
    ' 切り取る位置が文字列の長さより大きいとき、
    ' 返り値は長さ０の文字列（ｽﾄﾘﾝｸﾞ）になります。
    ' 返される部分文字列は、文字列の終わりまでの最大数の文字を
    ' 含んでいます（切り取る位置が文字列の終わりまでの
    ' 長さより大きい場合は、文字列の終わりまで返されます）
    Public Shared Function Mid(ByVal stTarget As String, _
                               ByVal iStart As Integer, _
                               ByVal iLength As Integer) As String
        If iStart <= stTarget.Length Then
            ' Example: "abcde" with iStart 4 and iLength 5 gives 4 + 5 - 1 = 8, which is beyond 5,
            ' so only "de" is returned.
            If ((iStart + iLength - 1) <= stTarget.Length) Then
                ' 後に渡す長さが文字列の長さより小さい場合、
                ' 渡される長さだけ返します
                Return stTarget.Substring(iStart - 1, iLength)
            Else
                ' 後に渡す長さが文字列の長さより大きい場合、
                ' 切り取る開始位置から文字列の終わりまで返します
                Return stTarget.Substring(iStart - 1)
            End If
        Else
            Return String.Empty
        End If
    End Function

    ' 文字列を右から指定された長さで切り取ります。
    ' 返り値は切り取られた一部の文字列です。
    ' 文字列の長さが切り取る長さより短いとき、
    ' 返り値は文字列全部になります。
    Public Shared Function Right(ByVal stTarget As String, _
                                 ByVal iLength As Integer) As String
        If iLength <= stTarget.Length Then
            ' Example: "abcde" with iLength 2 starts at index 5 - 2 = 3, giving "de".
            Return stTarget.Substring(stTarget.Length - iLength)
        Else
            Return stTarget
        End If
    End Function
End Class
