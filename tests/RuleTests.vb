Imports System.IO
Imports jwc_temp_read
Imports Xunit

''' <summary>
''' The rules the jobs rest on, run in process.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub Moji_Wide_counts_full_and_half_width_and_adds_no_gap_after_the_last()
        ' The expected 16 is a half-width A at 5, plus half the gap after it at 1, plus the
        ' full-width character at 10, with no gap after the last.
        Assert.Equal(16.0, StringLenth.Moji_Wide("A全", "10", "2"))
        Assert.Equal(11.0, StringLenth.Moji_Wide("\A", "10", "2"))
        ' The expected 6 equals A's 5 plus one half gap of 1, so the carriage return, line feed
        ' and tab add no width of their own.
        Assert.Equal(6.0, StringLenth.Moji_Wide("A" & vbCr & vbLf & vbTab, "10", "2"))
    End Sub

    <Fact>
    Public Sub Split_skips_runs_of_the_delimiter_but_keeps_a_leading_one()
        Assert.Equal({"a", "b", "c"}, Split2.Split("a   b c", " "))
        Assert.Equal({"", "a"}, Split2.Split(" a", " "))
        ' Jwc_Temp_Get gets this empty first item for a blank line and skips it.
        Assert.Equal({""}, Split2.Split("", " "))
    End Sub

    <Fact>
    Public Sub Mid_past_the_end_gives_what_is_left()
        Assert.Equal("de", VBStrings.Mid("abcde", 4, 5))
        Assert.Equal("", VBStrings.Mid("abc", 4, 1))
        Assert.Equal("", VBStrings.Mid("abc", 4))
    End Sub

    <Fact>
    Public Sub MojiRotation_turns_about_the_base_point()
        Dim x As Double = 13
        Dim y As Double = 20
        ' The point (13, 20) sits 3 to the right of the base (10, 20). A 90-degree turn puts it 3
        ' above, at (10, 23), so the turn is counterclockwise and x and y come back changed.
        Rotation.MojiRotation(10, 20, x, y, 90)
        ' Nine decimal places absorb the rounding of the sine and cosine.
        Assert.Equal(10.0, x, 9)
        Assert.Equal(23.0, y, 9)
    End Sub

    <Fact>
    Public Sub Jwc_Temp_Get_reads_widths_gaps_and_points_and_skips_the_rest()
        Dim strPath As String = Path.GetTempFileName()
        ' Doubled spaces, a two-digit point and unread keys check that runs of spaces are skipped
        ' and other lines are ignored. The hcc line has too few values for the width loop, so
        ' reading it would fail.
        File.WriteAllText(strPath, "# comment" & vbCrLf & "hq" & vbCrLf &
                          "hch 9 9 9 9 9 9 9 9 9 9" & vbCrLf & "hcc    2    0" & vbCrLf &
                          "hcw  1 2 3 4 5 6 7 8 9  10" & vbCrLf & "hcd 0 0 0.5 0.5 0.5 0.5 1 1 1 1.5" & vbCrLf &
                          "hp1 100 200" & vbCrLf & "hp2   -5   7.5" & vbCrLf & "hp12 3 4" & vbCrLf &
                          "hn" & vbCrLf & "lg0" & vbCrLf)
        Dim CL As New jwc_tenp_read

        Assert.True(CL.Jwc_Temp_Get(strPath))
        ' The delete works right after the call because the method closes the file in its Finally
        ' block.
        File.Delete(strPath)

        With CL.JwcTempData.SudtHeader
            Assert.Equal({"1", "10"}, {.strHcw(1), .strHcw(10)})
            Assert.Equal({"0.5", "1.5"}, {.strHcd(3), .strHcd(10)})
            Assert.Equal({"100", "200", "-5", "7.5", "3", "4"}, {.strHp(1, 1), .strHp(2, 1), .strHp(1, 2), .strHp(2, 2), .strHp(1, 12), .strHp(2, 12)})
        End With
    End Sub

End Class
