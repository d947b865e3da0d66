Namespace Global.jwc_temp_read

    ''' <summary>
    ''' Reads the jwc_temp.txt that Jw_cad writes for an external transformation: text widths
    ''' (hcw), text gaps (hcd) and picked points (hp1-hp99). Every other line is skipped.
    ''' </summary>
    Public Class jwc_tenp_read

        ''' <summary>
        ''' Holds every parsed value as the raw string from the file. No value is converted to a
        ''' number here.
        ''' </summary>
        Public Structure udtHeader
            ''' <summary>
            ''' A line named hp0 also passes the Like test below and lands in column 0. Otherwise
            ''' row 0 and column 0 stay empty.
            ''' </summary>
            Public strHp(,) As String       '(1:X 2:Y, 点番号)
            Public strHcw() As String       '文字種1～10の幅
            Public strHcd() As String       '文字種1～10の間隔
        End Structure

        Public Structure udtJwcTemp
            Public SudtHeader As udtHeader
        End Structure

        Public JwcTempData As udtJwcTemp

        Public Function Jwc_Temp_Get(ByVal strPath As String) As Boolean

            Dim T_data() As String
            Dim intFile As Integer
            Dim intNo As Integer

            With JwcTempData.SudtHeader
                ' ReDim runs on every call and discards any earlier read, so a point that is
                ' missing from the file comes back as Nothing.
                ReDim .strHp(2, 99)
                ReDim .strHcw(10)
                ReDim .strHcd(10)

                intFile = FreeFile()
                Try
                    FileOpen(intFile, strPath, OpenMode.Input, OpenAccess.Read, OpenShare.LockWrite)

                    Do Until EOF(intFile)
                        '項目と値は1つ以上の空白で区切られる
                        T_data = Sequential_number.Split2.Split(LineInput(intFile), " ")

                        ' A line that starts with a space splits to a leading empty item, and a
                        ' blank line splits to a single empty one. Both fall to Case Else and are
                        ' skipped.
                        Select Case T_data(0)
                            Case "hcw"
                                ' A hcw or hcd line with fewer than ten values throws
                                ' IndexOutOfRangeException, which the Catch turns into a message
                                ' box and a False result.
                                For intNo = 1 To 10 : .strHcw(intNo) = T_data(intNo) : Next
                            Case "hcd"
                                For intNo = 1 To 10 : .strHcd(intNo) = T_data(intNo) : Next
                            Case Else
                                If T_data(0) Like "hp#" OrElse T_data(0) Like "hp##" Then
                                    ' For "hp12", Mid from the third character gives "12", so its
                                    ' X and Y go into column 12.
                                    intNo = CInt(Mid(T_data(0), 3))
                                    .strHp(1, intNo) = T_data(1)
                                    .strHp(2, intNo) = T_data(2)
                                End If
                        End Select
                    Loop

                    Return True

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Return False
                Finally
                    ' This runs after Return True as well, so the file number is freed and the
                    ' file can be deleted straight after a successful read.
                    FileClose(intFile)
                End Try
            End With

        End Function

    End Class

End Namespace
