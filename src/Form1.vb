' Builds a run of sequentially numbered text labels and writes them as drawing commands to
' temp.txt. On load it requires exactly one command-line argument, "1" or "2". That argument sets
' bytWorkMode and disables the controls the mode ignores; the form then restores its controls from
' Sequential_number.dat and reads point data through CL. Button1 validates the input and runs
' Work_1 or Work_2. Both call GetValue to copy the controls into shared fields, then call MakeText
' once per label to append commands to strWBuff, which is then written out before the settings are
' saved and the form closes.
Imports System.IO
Imports jwc_temp_read
Imports Sequential_number.Rotation
Imports Sequential_number.Hanten
Imports Sequential_number.StringLenth


Public Class Form1

    ''' <summary>
    ''' Filled in Form1_Load; GetValue, Work_2 and MakeText read the picked points (strHp) and the
    ''' per-type character width and spacing (strHcw, strHcd) from it.
    ''' </summary>
    Dim CL As jwc_tenp_read = New jwc_tenp_read
    Dim strFileName As String = "jwc_temp.txt"

    ''' <summary>
    ''' With blnCheckState False these prefixes stay empty, so jwc_temp.txt, Sequential_number.dat
    ''' and temp.txt resolve against the working directory.
    ''' </summary>
    Dim strFoldName As String       'フォルダ名
    Dim strProFoldName As String       'フォルダ名
    Dim strOutPutFoldName As String       'フォルダ名

    Dim blnCheckState As Boolean
    ''' <summary>
    ''' Indexed by bytErr_no; InputCheck refills the texts on every call and Button1_Click shows the
    ''' one it picked.
    ''' </summary>
    Dim strErr_mes(7) As String                     'エラーメッセージ
    Dim bytErr_no As Byte                       'エラー番号


    '= 20150320 追加 ==========================================================
    Dim strWBuff As New System.Text.StringBuilder

    ''' <summary>
    ''' Set to 1 or 2 from the command-line argument; InputCheck and Button1_Click branch on it.
    ''' strWBuff above gathers the command lines for every label until Button1_Click writes them
    ''' out.
    ''' </summary>
    Dim bytWorkMode As Byte

    '==========================================================================

    Dim strTargetString As String

    ''' <summary>
    ''' Filled by GetValue: the base point, the per-label step, the angle and the number increment.
    ''' </summary>
    Dim lngMaxCount As Long
    Dim dblX As Double
    Dim dblY As Double
    Dim dblRamdaX As Double
    Dim dblRamdaY As Double
    Dim dblKakudo As Double
    Dim dblDelta As Double

    ''' <summary>
    ''' Label parts: dblS_Keta is the pad width, taken from the length of TextBox2, and strFull is
    ''' the pad character.
    ''' </summary>
    Dim strString As String
    Dim strS_Words As String
    Dim strE_Words As String
    Dim dblS_Keta As Double
    Dim dblStartValue As Double
    Dim dblBunkatsu As Double
    Dim strFull As String

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closing the form ends the whole program, so each Me.Close in Form1_Load also terminates it.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Application.Exit()
    End Sub

    '== 入力チェック ==========================================================
    Private Function InputCheck() As Boolean

        ' The message texts are rewritten on every call, before any check runs.
        strErr_mes(0) = _
            "不正な値です。"                                 'エラー１

        strErr_mes(1) = _
            "角度の指定がありません。"                          'エラー２

        strErr_mes(2) = _
            "上階側端部の打込み離れ寸法が100以下です。"         'エラー３

        strErr_mes(3) = _
            "線色の指定が不正です。"                           'エラー４

        strErr_mes(4) = _
            "線種の指定が不正です。"                           'エラー５

        strErr_mes(5) = _
            "レイヤの指定が不正です。"                         'エラー６

        ' Mode 1 needs both step boxes filled; an empty one gives message index 0 and gets focus.
        ' Mode 2 derives its step from the picked points, so nothing is checked.
        Select Case bytWorkMode

            Case 1

                If TextBox7.Text = "" Then
                    bytErr_no = 0
                    TextBox7.Focus()
                    Return False
                End If
                If TextBox8.Text = "" Then
                    bytErr_no = 0
                    TextBox8.Focus()
                    Return False
                End If

            Case 2


        End Select

        Return True

    End Function
    '==========================================================================

    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load


        Dim strCmd As String                    'コマンドラインパラメータ
        Dim cmdLine As String()


        '== 起動引数取得 ======================================================
        cmdLine = System.Environment.GetCommandLineArgs()
        '======================================================================

        blnCheckState = True            '＋＋＋チェックステート（必ずコメント解除）
        ' The second assignment overrides the first, so the Else branch runs and the folder
        ' prefixes are empty.
        blnCheckState = False           '＋＋＋チェックステート（必ずコメント解除）

        If blnCheckState = True Then      '＋＋＋チェックステート（必ずコメント解除）

            strFoldName = "c:\jww\test\Sequential_number\"
            strProFoldName = "C:\Users\garvirix\Desktop\"
            strOutPutFoldName = "C:\Users\garvirix\Desktop\"

        Else                            '＋＋＋チェックステート（必ずコメント解除）

            strFoldName = ""
            strOutPutFoldName = ""

        End If                          '＋＋＋チェックステート（必ずコメント解除）


        ' Element 0 is the program path, so exactly one argument must follow it; for example
        ' "prog.exe 2" gives UBound 1 and strCmd "2".
        If 1 <> UBound(cmdLine) Then                    '配列の要素数・・・1≠引数の個数-1
            '引数が不足している場合のエラー処理
            MsgBox("不正な起動です。処理を中止します。", MsgBoxStyle.Critical, Me.Text)

            Me.Close()
            Exit Sub
        Else
            strCmd = cmdLine(1)

            ' "1" disables the split count and "2" disables the step boxes and the label count,
            ' because each mode takes those values from elsewhere.
            Select Case strCmd          'jwcadから渡されたパラメータ
                Case "1"                '一点指定

                    NumericUpDown1.Enabled = False
                    Label9.Text = "【 一点指定による作図 】"
                    bytWorkMode = 1

                Case "2"                '二点指定

                    TextBox7.Enabled = False
                    TextBox8.Enabled = False
                    NumericUpDown2.Enabled = False
                    Label9.Text = "【 二点指定による作図 】"
                    bytWorkMode = 2

                Case Else

                    MsgBox("不正な起動です。処理を中止します。", MsgBoxStyle.Critical, Me.Text)

                    Me.Close()
                    Exit Sub

            End Select
        End If


        'jwc_tempから情報読込み
        Load_Setting()

        ' Load_Setting has already filled the controls; if the point data cannot be read, closing
        ' the form ends the program.
        If CL.Jwc_Temp_Get(strFoldName & strFileName) = False Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    Private Sub Form1_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave

        ' Switching the tooltip off and on hides any tip still showing when the pointer leaves the
        ' form.
        ToolTip1.Active = False
        ToolTip1.Active = True

    End Sub

    ''' <summary>
    ''' Writes 11 lines in the fixed order Load_Setting reads them back; FileClose with no argument
    ''' closes every file opened with FileOpen.
    ''' </summary>
    Private Sub Save_Setting()

        Dim KIHON_OUT As Integer

        With Me
            KIHON_OUT = Microsoft.VisualBasic.FreeFile()
            Try
                FileOpen(KIHON_OUT, strFoldName & "Sequential_number.dat", OpenMode.Output, OpenAccess.Default, OpenShare.LockWrite)

                PrintLine(KIHON_OUT, TextBox1.Text)
                PrintLine(KIHON_OUT, TextBox2.Text)
                PrintLine(KIHON_OUT, TextBox3.Text)
                PrintLine(KIHON_OUT, TextBox4.Text)
                PrintLine(KIHON_OUT, TextBox5.Text)
                PrintLine(KIHON_OUT, TextBox7.Text)
                PrintLine(KIHON_OUT, TextBox8.Text)
                PrintLine(KIHON_OUT, Combobox2.SelectedIndex)
                PrintLine(KIHON_OUT, Combobox3.SelectedIndex)
                PrintLine(KIHON_OUT, NumericUpDown1.Value)
                PrintLine(KIHON_OUT, NumericUpDown2.Value)

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text)
            Finally
                FileClose()
            End Try
        End With


    End Sub


    Private Sub Load_Setting()

        Dim KIHON_IN As Integer

        With Me
            KIHON_IN = Microsoft.VisualBasic.FreeFile()
            Try
                ' Any line that is not numeric becomes 0 through Val. A file with fewer lines
                ' stops at EndOfStreamException, which is ignored, leaving the remaining controls
                ' as they were.
                FileOpen(KIHON_IN, strFoldName & "Sequential_number.dat", OpenMode.Input, OpenAccess.Read, OpenShare.LockWrite)

                TextBox1.Text = LineInput(KIHON_IN)
                TextBox2.Text = LineInput(KIHON_IN)
                TextBox3.Text = LineInput(KIHON_IN)
                TextBox4.Text = LineInput(KIHON_IN)
                TextBox5.Text = LineInput(KIHON_IN)
                TextBox7.Text = LineInput(KIHON_IN)
                TextBox8.Text = LineInput(KIHON_IN)
                Combobox2.SelectedIndex = CInt(Val(LineInput(KIHON_IN)))
                Combobox3.SelectedIndex = CInt(Val(LineInput(KIHON_IN)))
                NumericUpDown1.Value = CDec(Val(LineInput(KIHON_IN)))
                NumericUpDown2.Value = CDec(Val(LineInput(KIHON_IN)))


            Catch ex As IO.EndOfStreamException

            Catch ex As IO.FileNotFoundException
                MessageBox.Show("初期設定ファイル 【 Sequential_number.dat 】 がありません。" & vbNewLine & _
                                vbNewLine & "【 Sequential_number.dat.exe 】 と同じフォルダに" & vbNewLine & _
                                "【Sequential_number.dat 】が必要です。", Me.Text, MessageBoxButtons.OK)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text)
            Finally
                FileClose()
            End Try
        End With

    End Sub

    Private Sub TextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
    TextBox7.KeyPress, TextBox5.KeyPress, TextBox4.KeyPress

        ' And binds tighter than Or. Space through "," and anything above "9" are rejected, and so
        ' is "/", so only control keys such as Backspace, "-", "." and digits get through.
        If " "c <= e.KeyChar And e.KeyChar < "-"c Or _
           "9"c < e.KeyChar Or e.KeyChar = "/"c Then

            Beep()
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Dim intFile As Integer

        ' Only the index set by InputCheck is shown; no drawing output is written.
        If InputCheck() = False Then
            '必要な項目が入力されていない場合
            MsgBox(strErr_mes(bytErr_no), MsgBoxStyle.Critical, Me.Text)
            Exit Sub

        End If


        Select Case bytWorkMode

            Case 1

                Work_1()

            Case 2

                Work_2()

        End Select

        intFile = FreeFile()
        ' OpenMode.Output replaces any earlier temp.txt with the buffer built by MakeText.
        FileOpen(intFile, strOutPutFoldName & "temp.txt", OpenMode.Output, OpenAccess.Default, OpenShare.LockWrite)
        Print(intFile, strWBuff.ToString)
        FileClose(intFile)


        ' Settings are saved only after a successful run, so the next launch starts with these
        ' values.
        Save_Setting()
        Me.Close()

    End Sub


    Private Sub TextBox5_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox5.Validating

        Dim dblKakudo As Double

        dblKakudo = Val(TextBox5.Text)

        ' The bounds are inclusive; text such as "abc" gives Val 0 and passes.
        If dblKakudo >= -180 AndAlso dblKakudo <= 180 Then
            Exit Sub
        End If

        e.Cancel = True

        MsgBox("角度は-180度～180度の値です。", MsgBoxStyle.Critical, Me.Text)

    End Sub

    Private Sub TextBox4_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox4.Validating


        ' A zero increment is refused; for example "0" or "x" would number every label the same.
        If Val(TextBox4.Text) = 0 Then

            e.Cancel = True

            MsgBox("不正な値です。", MsgBoxStyle.Critical, Me.Text)

        End If

    End Sub


    Private Sub GetValue()

        dblX = Val(CL.JwcTempData.SudtHeader.strHp(1, 1))
        dblY = Val(CL.JwcTempData.SudtHeader.strHp(2, 1))

        dblRamdaX = Val(TextBox7.Text)
        dblRamdaY = Val(TextBox8.Text)

        dblKakudo = Val(TextBox5.Text)

        ' For example "05" gives width 2 and pad "0"; a one-character entry gives pad "0". The
        ' first character is used as the pad even when it is not "0".
        dblS_Keta = Len(TextBox2.Text)
        Select Case dblS_Keta
            Case Is >= 2
                strFull = Strings.Left(TextBox2.Text, 1)
            Case Else
                strFull = "0"
        End Select

        dblDelta = Val(TextBox4.Text)
        ' The start is one increment below TextBox2 because each loop adds the increment before
        ' the first label; with "01" and 1, lngCnt 1 gives 1, padded to "01".
        dblStartValue = Val(TextBox2.Text) - dblDelta

        ' Used only by Work_1; Work_2 loops over the split count.
        lngMaxCount = CLng(NumericUpDown2.Value)

        strS_Words = TextBox1.Text

        strE_Words = TextBox3.Text

        dblBunkatsu = NumericUpDown1.Value

    End Sub

    Private Sub Work_1()

        Dim dblKitenX As Double
        Dim dblKitenY As Double

        Call GetValue()

        ' With the point at (10, 0), step X 5 and CheckBox1 off, the labels sit at X 10, 15, 20
        ' and so on.
        For lngCnt As Long = 1 To lngMaxCount

            strS_Words = CStr(dblStartValue + dblDelta * lngCnt)

            strString = TextBox1.Text & strS_Words.PadLeft(CInt(dblS_Keta), CChar(strFull)) & strE_Words

            ' A checked CheckBox1 moves every label one step along, so the picked point itself is
            ' skipped.
            If CheckBox1.Checked = True Then

                dblKitenX = dblX + dblRamdaX * lngCnt
                dblKitenY = dblY + dblRamdaY * lngCnt

            Else

                dblKitenX = dblX + dblRamdaX * (lngCnt - 1)
                dblKitenY = dblY + dblRamdaY * (lngCnt - 1)

            End If

            ' The same point is passed as the anchor and the reference point; Combobox3 gives the
            ' character type, offset by one, and Combobox2 gives the anchor index.
            MakeText(dblKitenX, dblKitenY, dblKitenX, dblKitenY, dblKakudo, strString, Combobox3.SelectedIndex + 1, Combobox2.SelectedIndex, 0)

        Next

        strTargetString = ""

    End Sub

    Private Sub Work_2()

        Dim dblKitenX As Double
        Dim dblKitenY As Double

        Dim dblEndX As Double
        Dim dblEndY As Double

        Call GetValue()

        dblEndX = Val(CL.JwcTempData.SudtHeader.strHp(1, 2))
        dblEndY = Val(CL.JwcTempData.SudtHeader.strHp(2, 2))

        ' For example, from (0,0) to (100,0) in 4 splits the step is 25, giving X 0, 25, 50, 75,
        ' or 25 to 100 when CheckBox1 is checked.
        dblRamdaX = (dblEndX - dblX) / dblBunkatsu
        dblRamdaY = (dblEndY - dblY) / dblBunkatsu

        ' One label a split; the count spinner is disabled in this mode.
        For lngCnt As Long = 1 To CLng(dblBunkatsu)

            strS_Words = CStr(dblStartValue + dblDelta * lngCnt)

            strString = TextBox1.Text & strS_Words.PadLeft(CInt(dblS_Keta), CChar(strFull)) & strE_Words


            If CheckBox1.Checked = True Then

                dblKitenX = dblX + dblRamdaX * lngCnt
                dblKitenY = dblY + dblRamdaY * lngCnt

            Else

                dblKitenX = dblX + dblRamdaX * (lngCnt - 1)
                dblKitenY = dblY + dblRamdaY * (lngCnt - 1)

            End If

            MakeText(dblKitenX, dblKitenY, dblKitenX, dblKitenY, dblKakudo, strString, Combobox3.SelectedIndex + 1, Combobox2.SelectedIndex, 0)

        Next

        strTargetString = ""

    End Sub

    ''' <summary>
    ''' Appends three command lines per label to strWBuff: the anchor, the character type, and the
    ''' position with the text direction vector and the text.
    ''' </summary>
    Private Sub MakeText(dblkitenX As Double, dblKitenY As Double, _
                         dblXp As Double, dblYp As Double, _
                         dblKakudo As Double, strText As String, _
                         dblMojiType As Double, intKiten As Integer, _
                         intMode As Integer)
        Dim tanchou As Double
        Dim AX(1) As Double         '20150330追加 


        strWBuff.Append("cc" & CStr(intKiten) & vbNewLine)

        ' The line length comes from the text and the width and spacing stored for the chosen
        ' character type.
        tanchou = StringLenth.Moji_Wide(strText, CL.JwcTempData.SudtHeader.strHcw(CInt(dblMojiType)), CL.JwcTempData.SudtHeader.strHcd(CInt(dblMojiType))) '1行の長さ

        ' The direction vector has the text length as its magnitude; at 90 degrees with length 10
        ' it is about (0, 10).
        AX(0) = tanchou * Math.Cos(dblKakudo * Math.PI / 180)       '文字列方向の基線
        AX(1) = tanchou * Math.Sin(dblKakudo * Math.PI / 180)       '

        Select Case intMode
            Case -1
                '横移動方向 （Horizontal moving direction）

            Case 0
                '横移動方向 （Horizontal moving direction）

            Case 1
                '反転 RightSide

                Hanten.HantenModel(dblkitenX, dblKitenY, dblXp, dblYp, "X")


                AX(0) = -AX(0)       '文字列方向の基線
                AX(1) = -AX(1)       '
            Case 2
                '反転 TopSide

                Hanten.HantenModel(dblkitenX, dblKitenY, dblXp, dblYp, "Y")

                Select Case intKiten
                    Case 0
                        intKiten = 2
                    Case 3
                        intKiten = 5
                    Case 6
                        intKiten = 8

                    Case 2
                        intKiten = 0
                    Case 5
                        intKiten = 3
                    Case 8
                        intKiten = 6

                End Select

        End Select

        ' At angle 0 the point is left as given; any other angle is handed to MojiRotation.
        Select Case dblKakudo

            Case 0


            Case Else

                Rotation.MojiRotation(dblkitenX, dblKitenY, dblXp, dblYp, dblKakudo)

        End Select

        strWBuff.Append("cn" & CStr(dblMojiType) & vbNewLine)
        ' The text follows a single opening double quote, with no closing quote.
        strWBuff.Append("ch " & CStr(dblXp) & " " & CStr(dblYp) & " " & CStr(AX(0)) & " " & CStr(AX(1)) & " " & """" & strText & vbNewLine)

    End Sub

End Class
