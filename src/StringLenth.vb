''' <summary>
''' Estimates the drawn width of a string from a full-width character width and a character gap,
''' both read with Val. A character adds the full width when converting it to wide form leaves it
''' unchanged, and half the width otherwise. A backslash always counts as half. A gap, halved for
''' half-width characters, follows every counted character except the last, and CR, LF and tab add
''' nothing.
''' </summary>
Module StringLenth
    Public Function Moji_Wide(ByVal strString As String, ByVal str_hcw As String, ByVal str_hcd As String) As Double
        'ｘ軸端点
        Dim dblX As Double

        Dim lngIndex As Long
        Dim st1 As String
        Dim lngLenth As Long

        lngLenth = Len(strString)
        For lngIndex = 1 To lngLenth
            st1 = Mid(strString, lngIndex, 1)
            Select Case st1
                Case vbCr, vbLf, vbTab

                Case "\"
                    '斜線の時
                    dblX = dblX + (Val(str_hcw) / 2)
                    If lngIndex <> lngLenth Then
                        dblX = dblX + (Val(str_hcd) / 2)
                    End If

                Case Else
                    '半角以外の時
                    If st1 = StrConv(st1, vbWide) Then
                        dblX = dblX + Val(str_hcw)
                        If lngIndex <> lngLenth Then
                            If lngIndex <> lngLenth Then
                                dblX = dblX + Val(str_hcd)
                            End If
                        End If
                    Else
                        '半角の時
                        dblX = dblX + (Val(str_hcw) / 2)

                        If lngIndex <> lngLenth Then
                            If lngIndex <> lngLenth Then
                                dblX = dblX + (Val(str_hcd) / 2)

                            End If
                        End If
                    End If
            End Select

        Next

        ' Example: "A漢" with width 10 and gap 2 gives 5 + 1 + 10 = 16.
        Moji_Wide = dblX

    End Function
End Module
