''' <summary>
''' Mirrors a target point in place about a pivot: X flips its Y coordinate, Y flips its X, and XY
''' applies both in turn.
''' </summary>
Module Hanten

    Public Sub HantenModel(ByVal dblKitenX As Double, ByVal dblKitenY As Double,
                           ByRef dblTarGetX As Double, ByRef dblTarGetY As Double,
                           ByVal strMode As String)

        'strMode:X|X軸ミラー
        'strMode:Y|Y軸ミラー
        'strMode:XY|XY双方ミラー


        Select Case StrConv(strMode, vbUpperCase)
            ' The mode is upper-cased first, so lower case also matches; any other mode leaves the
            ' target unchanged.
            Case "X"
                dblTarGetX = dblTarGetX
                ' With pivot Y 10 and target Y 13, the result is 10 - 3 = 7.
                dblTarGetY = dblKitenY - (dblTarGetY - dblKitenY)
            Case "Y"
                dblTarGetX = dblKitenX - (dblTarGetX - dblKitenX)
                dblTarGetY = dblTarGetY
            Case "XY"
                ' Both passes work on the same ByRef coordinates, so the second pass sees the
                ' result of the first.
                HantenModel(dblKitenX, dblKitenY, dblTarGetX, dblTarGetY, "X")
                HantenModel(dblKitenX, dblKitenY, dblTarGetX, dblTarGetY, "Y")
        End Select

    End Sub
End Module
