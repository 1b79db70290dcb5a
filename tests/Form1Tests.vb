Imports System.Drawing
Imports System.IO

''' <summary>
''' Drives Form1 through its own controls in windows opened by the shared fixture, then checks what
''' the process listening as COM3 received, read back one frame per line. Every test shares one
''' working folder. Tests that edit color.txt or add files to Color_Data therefore restore or delete
''' them in a Finally block. Message boxes are read through MessageOf as caption and text joined by
''' "|", so an empty caption yields a string starting with "|".
''' </summary>
<Collection("Board")>
Public Class Form1Tests
    Private ReadOnly board As BoardFixture
    ''' <summary>
    ''' A relative path, which resolves inside the fixture's working folder because the fixture sets
    ''' Environment.CurrentDirectory there.
    ''' </summary>
    Private Shared ReadOnly ColorFile As String = Path.Combine("Button_Data", "color.txt")

    Public Sub New(board As BoardFixture)
        Me.board = board
        ' Discards frames left by earlier tests, so that WaitForFrames and Take see only what this
        ' test causes.
        board.Take()
    End Sub

    ''' <summary>
    ''' The ten preset buttons in row order, so index 2 (Bt_CL03) pairs with the third row of
    ''' color.txt.
    ''' </summary>
    Private Shared Function Presets(form As Form1) As Button()
        Return {form.Bt_CL01, form.Bt_CL02, form.Bt_CL03, form.Bt_CL04, form.Bt_CL05,
                form.Bt_CL06, form.Bt_CL07, form.Bt_CL08, form.Bt_CL09, form.Bt_CL10}
    End Function

    Private Shared Function ColorRows() As String()
        ' Read with the same Shift_JIS encoding the tests use to write it back; column 0 is the
        ' name and the rest are levels.
        Return File.ReadAllLines(ColorFile, BoardFixture.ShiftJis)
    End Function

    <Fact>
    Public Sub StartShowsPortsPresetsProgramsAndTimer()
        Using form = board.Start()
            Assert.Equal(20, form.SP_CBox1.Items.Count)
            Assert.Equal("COM20", form.SP_CBox1.Items(19))
            Assert.Equal("COM3", form.SP_CBox1.Text)
            Assert.Equal("停止中", form.SP_Bt1.Text)
            Assert.Equal(Color.Red, form.SP_Bt1.BackColor)
            ' Each preset's caption is the first field of its row, taken from the first ten rows
            ' only.
            Assert.Equal(ColorRows().Take(10).Select(Function(row) row.Split(","c)(0)),
                         Presets(form).Select(Function(button) button.Text))
            Assert.Contains("sample.txt", form.LB1.Items.Cast(Of Object).Select(Function(item) form.LB1.GetItemText(item)))
            Assert.Equal("50", form.Tx_ADD1.Text)
            Assert.Equal("50", form.Tx_ADD2.Text)
            Assert.Equal("5", form.Tbox_T1Time.Text)
            Assert.Equal(50, form.Timer1.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub SliderPeriodIsTheEntryTimesTenMilliseconds()
        Using form = board.Start()
            form.Tbox_T1Time.Text = "20"
            form.Bt_Time1.PerformClick()
            ' An entry of 20 gives 20 × 10 = 200 ms.
            Assert.Equal(200, form.Timer1.Interval)
            ' A non-number and zero both raise an error box and leave the last accepted 200 ms in
            ' place.
            For Each entry In {"abc", "0"}
                form.Tbox_T1Time.Text = entry
                Assert.StartsWith("エラー|", board.MessageOf(Sub() form.Bt_Time1.PerformClick()))
                Assert.Equal(200, form.Timer1.Interval)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PortOpensAtNineThousandSixHundredAndClosesStoppingTheTimers()
        Using form = board.Start()
            ' The button toggles; this first click opens the port named in the combo box, COM3.
            form.SP_Bt1.PerformClick()
            Assert.True(form.SerialPort1.IsOpen)
            Assert.Equal(9600, form.SerialPort1.BaudRate)
            Assert.Equal(IO.Ports.Parity.None, form.SerialPort1.Parity)
            Assert.Equal("運用中", form.SP_Bt1.Text)
            Assert.Equal(Color.Lime, form.SP_Bt1.BackColor)
            form.Button1.PerformClick()
            Assert.True(form.Timer1.Enabled)
            ' The second click closes the port and also stops both timers.
            form.SP_Bt1.PerformClick()
            Assert.False(form.SerialPort1.IsOpen)
            Assert.False(form.Timer1.Enabled)
            Assert.False(form.Timer2.Enabled)
            Assert.Equal("停止中", form.SP_Bt1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PortWithNothingBehindItShowsAnErrorAndStaysStopped()
        Using form = board.Start()
            ' Nothing in the working folder listens as COM9, so opening fails.
            form.SP_CBox1.Text = "COM9"
            Assert.StartsWith("通信ポートエラー|", board.MessageOf(Sub() form.SP_Bt1.PerformClick()))
            Assert.False(form.SerialPort1.IsOpen)
            Assert.Equal("停止中", form.SP_Bt1.Text)
            Assert.Equal(Color.Red, form.SP_Bt1.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub PresetSendsItsRowAndReloadSendsTheNewLevels()
        Dim original As String() = ColorRows()
        Try
            Using form = board.Start()
                form.SP_Bt1.PerformClick()
                form.Bt_CL03.PerformClick()
                Dim levels As String() = original(2).Split(","c)
                ' For a row "name,a,b,c" the frame is "250 a b c"; a row "x,11,22,33" would give
                ' "250 11 22 33".
                Dim frame As String = "250 " & String.Join(" ", levels.Skip(1))
                Assert.Equal(frame, board.WaitForFrames(frame))
                ' TextBox2 holds the levels joined by commas, while TextBox1 shows the whole frame
                ' with " , " between fields.
                Assert.Equal(String.Join(",", levels.Skip(1)), form.TextBox2.Text)
                Assert.Equal("250 , " & String.Join(" , ", levels.Skip(1)), form.TextBox1.Text)

                Dim changed As String() = CType(original.Clone(), String())
                changed(2) = "群青,11,22,33"
                File.WriteAllLines(ColorFile, changed, BoardFixture.ShiftJis)
                ' The reload changes what is sent but not the caption, which only a newly started
                ' window picks up.
                form.Bt_Re1.PerformClick()
                form.Bt_CL03.PerformClick()
                Assert.Equal("250 11 22 33", board.WaitForFrames("250 11 22 33"))
                Assert.Equal(levels(0), form.Bt_CL03.Text)
            End Using
            Using restarted = board.Start()
                Assert.Equal("群青", restarted.Bt_CL03.Text)
            End Using
        Finally
            ' Restores the shared file so later tests see the shipped presets.
            File.WriteAllLines(ColorFile, original, BoardFixture.ShiftJis)
        End Try
    End Sub

    <Fact>
    Public Sub SlidersStreamTheirLevelsOnlyWhileThePortIsOpen()
        Using form = board.Start()
            ' With the port closed, the box has an empty caption and Timer1 stays off.
            Assert.Equal("|通信ポートが閉じています", board.MessageOf(Sub() form.Button1.PerformClick()))
            Assert.False(form.Timer1.Enabled)

            form.SP_Bt1.PerformClick()
            form.TBar1.Value = 150
            form.TBar2.Value = 20
            form.TBar3.Value = 0
            form.Button1.PerformClick()
            ' Waiting for two identical frames shows the timer repeats the send. StartsWith allows
            ' for more frames arriving before Take.
            Assert.StartsWith("250 150 20 0", board.WaitForFrames("250 150 20 0", "250 150 20 0"))
            ' OFF is 200 minus the level: 150 gives 50, 20 gives 180, 0 gives 200.
            Assert.Equal("ON = 150 , OFF = 50", form.Tx_t1_1.Text)
            Assert.Equal("ON = 20 , OFF = 180", form.Tx_t1_2.Text)
            Assert.Equal("ON = 0 , OFF = 200", form.Tx_t1_3.Text)
            form.Button1.PerformClick()
            Assert.False(form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAProgramLoadsItAndRefreshListsNewFiles()
        Dim added As String = Path.Combine("Color_Data", "added.txt")
        Try
            Using form = board.Start()
                form.LB1.SelectedIndex = form.LB1.FindStringExact("sample.txt")
                ' The path is joined with a backslash whatever the platform.
                Assert.Equal("Color_Data\sample.txt", form.TextBox3.Text)
                ' The expected count is the file's rows minus its header.
                Assert.Equal((File.ReadAllLines(Path.Combine("Color_Data", "sample.txt")).Length - 1).ToString(), form.Tx_M2c.Text)
                ' Clearing the selection keeps the program loaded last.
                form.LB1.SelectedIndex = -1
                Assert.Equal("Color_Data\sample.txt", form.TextBox3.Text)

                File.WriteAllLines(added, {"header,,,,", "1,1,0,0,0"}, BoardFixture.ShiftJis)
                ' A new file is not listed until Bt_Re2 rescans the folder.
                Assert.Equal(-1, form.LB1.FindStringExact("added.txt"))
                form.Bt_Re2.PerformClick()
                Assert.NotEqual(-1, form.LB1.FindStringExact("added.txt"))
            End Using
        Finally
            File.Delete(added)
        End Try
    End Sub

    <Fact>
    Public Sub ProgramPlaysItsRowsOverAndOverUntilStopped()
        Dim program As String = Path.Combine("Color_Data", "run.txt")
        ' A header row, a time row holding 2, then two data rows.
        File.WriteAllLines(program, {"プログラム,,,,", "time,2,,,", "10,20,150,0,200", "11,21,0,200,0"}, BoardFixture.ShiftJis)
        Try
            Using form = board.Start()
                Assert.Equal("エラー|実行するプログラムを選択して下さい", board.MessageOf(Sub() form.Bt_ST1.PerformClick()))
                form.LB1.SelectedIndex = form.LB1.FindStringExact("run.txt")
                Assert.Equal("|通信ポートが閉じています", board.MessageOf(Sub() form.Bt_ST1.PerformClick()))

                form.SP_Bt1.PerformClick()
                form.Bt_ST1.PerformClick()
                ' Row "10,20,150,0,200" becomes 250, its first two fields, then each level
                ' followed by 200 minus it: 150 50, 0 200, 200 0.
                Dim first As String = "250 10 20 150 50 0 200 200 0", second As String = "250 11 21 0 200 200 0 0 200"
                ' The order first, second, first, second shows playback looping back to the first
                ' row.
                Assert.StartsWith(String.Join(vbLf, first, second, first, second), board.WaitForFrames(first, second, first, second))
                ' The time row's 2 gives 20 ms here.
                Assert.Equal(20, form.Timer2.Interval)

                ' Choosing another program while one runs is refused with an error box.
                Assert.Equal("エラー|プログラムを停止してから選択して下さい",
                             board.MessageOf(Sub() form.LB1.SelectedIndex = form.LB1.FindStringExact("sample.txt")))
                form.Bt_ST1.PerformClick()
                Assert.False(form.Timer2.Enabled)
                Assert.Equal(Color.Red, form.Bt_ST1.BackColor)
            End Using
        Finally
            ' Deleted in Finally so the file never stays behind for other tests.
            File.Delete(program)
        End Try
    End Sub
End Class
