Module Split2
    '====================================================
    ''' 機能: StrDelimiter によって区切られた文字列の配列を返します。
    ''' 
    ''' 引数: strSrc    ストリング
    '''       strDelimiter  デリミタ
    ''' 
    ''' 戻り値: string()    区切られた文字列の配列
    ''' 
    ''' 機能説明: 区切られた文字列の配列を返します。
    ''' 
    '''           空の文字列の場合: 戻り値の項目に戻り値を含まないという
    '''           指定がない場合、長さ 0 の文字列が含まれる。
    ''' 
    ''' ====================================================
    Public Function Split(ByVal strSrc As String, ByVal strDelimiter As String) As String()
        '作業用変数
        Dim iIdx As Integer = 0         '配列インデックス
        ' 1-based, as InStr expects.
        Dim iPosBgn As Integer = 1      '文字列開始位置
        ' Advancing one past each find assumes a one-character delimiter. Delimiter runs after an
        ' item are skipped: "a,,b" gives {"a","b"}, yet ",a" gives {"","a"}.
        Dim iPosFnd As Integer          '区切り文字位置
        ' Grown one slot per item, so at least one element is returned; an empty source gives
        ' {""}.
        Dim strRtn() As String          '戻り値

        ' 文字列検索ループ
        Do
            '次の区切り文字を探す
            iPosFnd = InStr(iPosBgn, strSrc, strDelimiter, CompareMethod.Binary)

            '配列の要素を1つ増やす
            ReDim Preserve strRtn(iIdx)

            '区切り文字が無い場合、現在の位置から最後までを格納して終了する
            If iPosFnd = 0 Then
                '見つからなかった場合の処理
                strRtn(iIdx) = VBStrings.Mid(strSrc, iPosBgn)
            Else
                '見つかった場合の処理
                strRtn(iIdx) = VBStrings.Mid(strSrc, iPosBgn, iPosFnd - iPosBgn)

                '配列インデックスをインクリメント
                iIdx = iIdx + 1

                '取得開始位置を更新
                iPosBgn = iPosFnd + 1

                '連続してデリミタがある場合の処理
                Do While Mid(strSrc, iPosBgn, 1) = strDelimiter
                    '取得開始位置を更新
                    iPosBgn = iPosBgn + 1
                Loop
            End If

            ' 区切り文字が無い場合、処理を終了する
        Loop Until iPosFnd = 0

        ' 戻り値を返す
        Split = strRtn
    End Function
End Module
