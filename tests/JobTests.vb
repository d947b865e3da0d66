Imports System.IO
Imports System.Text
Imports System.Threading
Imports Xunit

''' <summary>
''' One test a job: Sequential_number.exe started with mono as Jw_cad starts it, in a fresh folder,
''' its buttons pressed through xdotool on the X display that xvfb-run gives.
''' </summary>
Public Class JobTests
    Implements IDisposable

    Private ReadOnly strExe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sequential_number.exe")
    Private ReadOnly strFolder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private prcApp As Process

    Private Const JwcTemp As String = "# jwc_temp.txt as Jw_cad writes it" & vbCrLf & "hq" & vbCrLf &
        "hcw 2 2.5 4 4 5 6 7 8 9 10" & vbCrLf & "hch 2 2.5 3 4 5 6 7 8 9 10" & vbCrLf &
        "hcd 0 0 1 0.5 0.5 0.5 1 1 1 1" & vbCrLf & "hcc    2    0    0" & vbCrLf &
        "hp1 100 200" & vbCrLf & "hp2 400 500" & vbCrLf

    ' Prefix, base, suffix, increment, angle, X step, Y step, base point, text type, split, count.
    Private Const Setting As String = "No" & vbCrLf & "001" & vbCrLf & "F" & vbCrLf & "2" & vbCrLf & "60" & vbCrLf &
        "10" & vbCrLf & "-5" & vbCrLf & "4" & vbCrLf & "2" & vbCrLf & "3" & vbCrLf & "3" & vbCrLf

    Private Sub Start(strArg As String, strJwcTemp As String, strSetting As String)
        Directory.CreateDirectory(strFolder)
        If strJwcTemp IsNot Nothing Then File.WriteAllText(Path.Combine(strFolder, "jwc_temp.txt"), strJwcTemp)
        File.WriteAllText(Path.Combine(strFolder, "Sequential_number.dat"), strSetting)
        prcApp = Process.Start(New ProcessStartInfo("mono", """" & strExe & """ " & strArg) With {
            .WorkingDirectory = strFolder, .UseShellExecute = False})
    End Sub

    Private Function Xdotool(strArgs As String) As String
        Using prc As Process = Process.Start(New ProcessStartInfo("xdotool", strArgs) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Encoding.UTF8})
            Dim strOut As String = prc.StandardOutput.ReadToEnd()
            prc.WaitForExit()
            Return strOut
        End Using
    End Function

    ' Mono gives each control an X window named by its text; a message box's button is named OK.
    Private Sub Press(strName As String)
        Dim dtmLimit As Date = Now.AddSeconds(60)
        Do
            For Each strId As String In Xdotool("search --onlyvisible --name .").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                If Xdotool("getwindowname " & strId).Trim() = strName Then
                    Xdotool("mousemove --window " & strId & " 5 5 click 1")
                    Return
                End If
            Next
            Assert.False(prcApp.HasExited, "the program ended before " & strName & " showed")
            Thread.Sleep(200)
        Loop While Now < dtmLimit
        Throw New TimeoutException(strName & " did not show")
    End Sub

    Private Sub AssertEnds()
        Assert.True(prcApp.WaitForExit(30000), "the program did not end")
    End Sub

    Private Function ReadOut(strName As String) As String()
        Return File.ReadAllLines(Path.Combine(strFolder, strName))
    End Function

    Private ReadOnly Property TempWritten As Boolean
        Get
            Return File.Exists(Path.Combine(strFolder, "temp.txt"))
        End Get
    End Property

    <Fact>
    Public Sub One_point_run_writes_each_label_and_saves_the_settings()
        Start("1", JwcTemp, Setting)
        Press("実　行")
        AssertEnds()

        ' "No001F" is six half-width characters of type 3: 6 * 4 / 2 + 5 * 1 / 2 = 14.5 long, turned
        ' by 60 degrees. The first label is one X and Y step past hp1, as the box is checked.
        Dim strVector As String = " 7.25 12.5573683548744 "
        Assert.Equal({"cc4", "cn3", "ch 110 195" & strVector & """No001F",
                      "cc4", "cn3", "ch 120 190" & strVector & """No003F",
                      "cc4", "cn3", "ch 130 185" & strVector & """No005F"}, ReadOut("temp.txt"))
        Assert.Equal({"No", "001", "F", "2", "60", "10", "-5", " 4 ", " 2 ", " 3 ", " 3 "}, ReadOut("Sequential_number.dat"))
    End Sub

    <Fact>
    Public Sub Two_point_run_steps_by_the_span_over_the_split()
        ' Split 3 with the disabled count spinner at 5: one label a split, the last on hp2.
        Start("2", JwcTemp, Setting.Remove(Setting.Length - 3) & "5" & vbCrLf)
        Press("実　行")
        AssertEnds()

        ' (hp2 - hp1) / 3 = (100, 100), starting one step past hp1.
        Dim strLines() As String = ReadOut("temp.txt")
        Assert.Equal(9, strLines.Length)
        Assert.Equal({"ch 200 300", "ch 300 400", "ch 400 500"},
                     {strLines(2).Substring(0, 10), strLines(5).Substring(0, 10), strLines(8).Substring(0, 10)})
    End Sub

    <Fact>
    Public Sub Cancel_ends_without_output()
        Start("1", JwcTemp, Setting)
        Press("中　止")
        AssertEnds()
        Assert.False(TempWritten)
    End Sub

    <Fact>
    Public Sub Missing_jwc_temp_shows_a_message_and_ends_without_output()
        Start("1", Nothing, Setting)
        Press("OK")
        AssertEnds()
        Assert.False(TempWritten)
    End Sub

    <Fact>
    Public Sub Empty_X_step_is_refused_and_nothing_is_written()
        Start("1", JwcTemp, Setting.Replace(vbCrLf & "10" & vbCrLf, vbCrLf & vbCrLf))
        Press("実　行")
        Press("OK")
        Assert.False(TempWritten)
        Press("中　止")
        AssertEnds()
        Assert.False(TempWritten)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If prcApp IsNot Nothing AndAlso Not prcApp.HasExited Then prcApp.Kill()
        If Directory.Exists(strFolder) Then Directory.Delete(strFolder, True)
    End Sub

End Class
