''' <summary>
''' Rotates a target point about a base point by an angle in degrees with the standard 2D rotation
''' matrix, and writes the result back through the ByRef coordinates.
''' </summary>
Module Rotation
#Region "文字回転"
    '==========================================
    '処理No:   ''処理名:   文字回転
    'I/F---
    '   I:回転の基点座標
    '   I:回転させたい座標
    '  I/O:求めた座標
    '   I:回転角度(Degree)
    '処理内容:
    '==========================================
    Public Sub MojiRotation(ByVal dblKiten_X As Double, ByVal dblKiten_Y As Double, ByRef dblTarget_X As Double, ByRef dblTarget_Y As Double, ByVal dblKakudo As Double)
        '基点からの相対位置
        Dim dblX As Double
        Dim dblY As Double

        '基点からの相対位置を求める
        dblX = dblTarget_X - dblKiten_X
        dblY = dblTarget_Y - dblKiten_Y

        '回転後の座標を求める
        dblTarget_X = Math.Cos(dblKakudo * Math.PI / 180) * dblX - Math.Sin(dblKakudo * Math.PI / 180) * dblY + dblKiten_X
        ' Uses the offsets already saved in dblX and dblY, so overwriting dblTarget_X on the line
        ' above does not change this result.
        dblTarget_Y = Math.Sin(dblKakudo * Math.PI / 180) * dblX + Math.Cos(dblKakudo * Math.PI / 180) * dblY + dblKiten_Y
    End Sub
#End Region
End Module
