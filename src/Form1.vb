''' <summary>
''' Sends byte frames that begin with 250 over a serial port, in three ways: a Timer1 loop that
''' reads three track bars, ten preset buttons whose values come from Button_Data\color.txt, and a
''' Timer2 loop that steps through a CSV program chosen from the Color_Data folder. All three write
''' the shared fields by1 to by6 and then send them. The port must be opened with SP_Bt1 before
''' either timer loop can start. Starting one loop stops the other. The back colour of Bt_ST1 (Lime
''' or Red) serves as the running flag for program playback.
''' </summary>
Public Class Form1
    Dim DSP_C1 As Integer
    Dim C_01 As Integer
    ''' <summary>
    ''' Current channel values: by1, by3 and by5 are the sent levels, and by2, by4 and by6 hold 200
    ''' minus each. Every path that sets them also sends them.
    ''' </summary>
    Dim by1, by2, by3, by4, by5, by6 As Byte
    ''' <summary>
    ''' Presets from color.txt, indexed (field, row): field 0 is the button caption and fields 1 to
    ''' 3 are the three levels.
    ''' </summary>
    Dim Memori1(,) As String
    ''' <summary>
    ''' Program rows from the selected Color_Data file, indexed (field, row) with five fields per
    ''' row.
    ''' </summary>
    Dim Memori2(,) As String
    ''' <summary>
    ''' Me1_1 is the row count of color.txt, Me1_2 the row count of the loaded program, and Me1_3
    ''' the next program row Timer2 will play.
    ''' </summary>
    Dim Me1_1, Me1_2, Me1_3 As Integer

    ''' <summary>
    ''' Reads the file twice: the first pass counts rows and notes the field count of the last row,
    ''' and the second pass fills Memori1 once it has been sized.
    ''' </summary>
    Private Sub ボタンカラー取得()
        Dim Reader As New Microsoft.VisualBasic.FileIO.TextFieldParser _
            ("Button_Data\color.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))
        Reader.SetDelimiters(",")
        Dim Zurasu1 As Integer = 0
        Me1_1 = 0
        Dim currentRow As String()
        Try
            While Not Reader.EndOfData
                currentRow = Reader.ReadFields()
                Zurasu1 = currentRow.Length
                Me1_1 += 1                              'サイズ取得
            End While
        Finally
            Reader.Close()
        End Try
        Zurasu1 -= 1
        ' With ten rows of four fields, Zurasu1 goes 4 to 3 and Me1_1 is 10, so the array is 4 by
        ' 11, which leaves one spare row slot.
        ReDim Memori1(Zurasu1, Me1_1)
        Dim gyou1_1 As Integer = 0
        Reader = New Microsoft.VisualBasic.FileIO.TextFieldParser _
           ("Button_Data\color.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))
        Reader.SetDelimiters(",")
        Try
            While Not Reader.EndOfData
                currentRow = Reader.ReadFields()        'データ取得
                ' Every row needs at least four fields, or ReadFields' result is indexed past its
                ' end.
                Memori1(0, gyou1_1) = currentRow(0)     '色名
                Memori1(1, gyou1_1) = currentRow(1)     '赤
                Memori1(2, gyou1_1) = currentRow(2)     '青
                Memori1(3, gyou1_1) = currentRow(3)     '緑
                gyou1_1 += 1
            End While
        Finally
            Reader.Close()
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With SP_CBox1                       '基板装着通信ポート選択ボックスコントロール
            .Items.Add("COM1")
            .Items.Add("COM2")
            .Items.Add("COM3")
            .Items.Add("COM4")
            .Items.Add("COM5")
            .Items.Add("COM6")
            .Items.Add("COM7")
            .Items.Add("COM8")
            .Items.Add("COM9")
            .Items.Add("COM10")
            .Items.Add("COM11")
            .Items.Add("COM12")
            .Items.Add("COM13")
            .Items.Add("COM14")
            .Items.Add("COM15")
            .Items.Add("COM16")
            .Items.Add("COM17")
            .Items.Add("COM18")
            .Items.Add("COM19")
            .Items.Add("COM20")
            .DropDownStyle = ComboBoxStyle.DropDownList
            ' Index 2 selects COM3.
            .SelectedIndex = 2                  '選択位置　COM1 = 0
        End With
        SP_Bt1.BackColor = Color.Red
        SP_Bt1.Text = "停止中"
        SP_Bt1.ForeColor = Color.Black
        Button1.BackColor = Color.Red
        Button1.Text = "バー調整 停止"
        Button1.ForeColor = Color.Black
        C_01 = 1
        by1 = 0
        by2 = 0
        by3 = 0
        by4 = 0
        by5 = 0
        by6 = 0
        ボタンカラー取得()
        ' Rows 0 to 9 caption the ten buttons. Because of the spare row slot, a file of nine rows
        ' leaves the tenth caption empty, and fewer rows throw.
        Bt_CL01.Text = Memori1(0, 0)
        Bt_CL02.Text = Memori1(0, 1)
        Bt_CL03.Text = Memori1(0, 2)
        Bt_CL04.Text = Memori1(0, 3)
        Bt_CL05.Text = Memori1(0, 4)
        Bt_CL06.Text = Memori1(0, 5)
        Bt_CL07.Text = Memori1(0, 6)
        Bt_CL08.Text = Memori1(0, 7)
        Bt_CL09.Text = Memori1(0, 8)
        Bt_CL10.Text = Memori1(0, 9)
        データ表示１()
        Tx_ADD1.Text = 50       'アドレス
        Tx_ADD2.Text = 50       'アドレス
        Tbox_T1Time.Text = 5    'デフォルト値5 x 10ms = 50ms
        ' 5 times 10 gives 50 ms. The text box holds tens of milliseconds.
        Timer1.Interval = 10 * CInt(Tbox_T1Time.Text)    '初期設定50msec設定
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Toggles the track-bar loop, which can start only while the port is open.
        If Timer1.Enabled = False Then
            If SerialPort1.IsOpen = True Then
                Bt_ST1.BackColor = Color.Red
                Bt_ST1.Text = "プログラム停止"
                Bt_ST1.ForeColor = Color.Black
                ' Starting bar adjustment stops program playback and resets Bt_ST1 to Red, so both
                ' loops never write at once.
                Timer2.Enabled = False
                Timer1.Enabled = True
                Button1.BackColor = Color.Lime
                Button1.Text = "バー調整 動作"
                Button1.ForeColor = Color.Black

            Else
                MessageBox.Show("通信ポートが閉じています")
            End If
        Else
            Timer1.Enabled = False
            Button1.BackColor = Color.Red
            Button1.Text = "バー調整 停止"
            Button1.ForeColor = Color.Black
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Bar values must stay within 0 to 200. Above 200 the subtraction goes negative and the
        ' Byte assignment throws, for example 150 gives ON = 150, OFF = 50.
        by1 = TBar1.Value                           'バイト型based先頭値
        by2 = 200 - by1                             ' 〃　　反転
        Tx_t1_1.Text = "ON = " & by1 & " , OFF = " & by2
        by3 = TBar2.Value                           'バイト型based先頭値
        by4 = 200 - by3                             ' 〃　　反転
        Tx_t1_2.Text = "ON = " & by3 & " , OFF = " & by4
        by5 = TBar3.Value                           'バイト型based先頭値
        by6 = 200 - by5                             ' 〃　　反転
        Tx_t1_3.Text = "ON = " & by5 & " , OFF = " & by6
        ' SP2 sends only by1, by3 and by5; the OFF values are shown but not sent.
        SP2()
    End Sub

    Private Sub Bt_Time1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Time1.Click
        ' The entry must be a positive whole number: any other, such as 0 (Interval 0, which Timer
        ' rejects), shows the error and leaves the interval as it was.
        Try
            Timer1.Interval = 10 * CInt(Tbox_T1Time.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー")
        End Try

    End Sub

    Private Sub SP_Bt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SP_Bt1.Click
        If SerialPort1.IsOpen = False Then
            ' The port name is taken from the combo text as it stands, such as "COM3".
            SerialPort1.PortName = SP_CBox1.Text            '基板装着通信ポート確定
            SerialPort1.BaudRate = 9600
            SerialPort1.Parity = IO.Ports.Parity.None
            ' The button turns green before Open is attempted, and the catch block returns it to
            ' the stopped look if Open fails.
            SP_Bt1.BackColor = Color.Lime
            SP_Bt1.Text = "運用中"
            SP_Bt1.ForeColor = Color.Black
            Try
                SerialPort1.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "通信ポートエラー")
                SP_Bt1.BackColor = Color.Red
                SP_Bt1.Text = "停止中"
                SP_Bt1.ForeColor = Color.Black
            End Try

        Else
            If SerialPort1.IsOpen = True Then
                ' Both timers stop before Close so no tick writes to the port once it is closed.
                Timer1.Enabled = False
                Timer2.Enabled = False
                Button1.BackColor = Color.Red
                Button1.Text = "Timer1 停止"
                Button1.ForeColor = Color.Black
                Bt_ST1.BackColor = Color.Red
                Bt_ST1.Text = "プログラム停止"
                Bt_ST1.ForeColor = Color.Black
                SP_Bt1.BackColor = Color.Red
                SP_Bt1.Text = "停止中"
                SP_Bt1.ForeColor = Color.Black
                Try
                    SerialPort1.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "通信ポートエラー")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of the ten colour buttons does the same with its own row (button n uses row n-1): the
    ''' text in fields 1 to 3 is converted to Byte, so it must be a whole number from 0 to 255, and
    ''' the levels are sent at once through SP2.
    ''' </summary>
    Private Sub Bt_CL01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL01.Click
        'トラックバー第１条目設定　赤
        by1 = Memori1(1, 0)
        by3 = Memori1(2, 0)
        by5 = Memori1(3, 0)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_CL02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL02.Click
        'トラックバー第１条目設定　緑
        by1 = Memori1(1, 1)
        by3 = Memori1(2, 1)
        by5 = Memori1(3, 1)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_CL03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL03.Click
        'トラックバー第１条目設定　青
        by1 = Memori1(1, 2)
        by3 = Memori1(2, 2)
        by5 = Memori1(3, 2)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_CL04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL04.Click
        'トラックバー第１条目設定　白
        by1 = Memori1(1, 3)
        by3 = Memori1(2, 3)
        by5 = Memori1(3, 3)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_CL05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL05.Click
        'トラックバー第１条目設定　水色
        by1 = Memori1(1, 4)
        by3 = Memori1(2, 4)
        by5 = Memori1(3, 4)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_CL06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL06.Click
        'トラックバー第１条目設定　ピンク
        by1 = Memori1(1, 5)
        by3 = Memori1(2, 5)
        by5 = Memori1(3, 5)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_CL07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL07.Click
        'トラックバー第１条目設定　黄緑
        by1 = Memori1(1, 6)
        by3 = Memori1(2, 6)
        by5 = Memori1(3, 6)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_CL08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL08.Click
        'トラックバー第１条目設定　紫
        by1 = Memori1(1, 7)
        by3 = Memori1(2, 7)
        by5 = Memori1(3, 7)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    Private Sub Bt_CL09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL09.Click
        'トラックバー第１条目設定　オレンジ
        by1 = Memori1(1, 8)
        by3 = Memori1(2, 8)
        by5 = Memori1(3, 8)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    ''' <summary>
    ''' Row 9 may be empty when color.txt has nine rows, and converting Nothing gives 0 for all
    ''' three levels.
    ''' </summary>
    Private Sub Bt_CL10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_CL10.Click
        'トラックバー第１条目設定　黄
        by1 = Memori1(1, 9)
        by3 = Memori1(2, 9)
        by5 = Memori1(3, 9)
        TextBox2.Text = by1 & "," & by3 & "," & by5
        SP2()
    End Sub

    ''' <summary>
    ''' Builds the nine-byte frame: 250, two address bytes, then three ON/OFF pairs where OFF is 200
    ''' minus ON. Timer2_Tick builds the same layout.
    ''' </summary>
    Private Sub SP1()

        Try
            by2 = 200 - by1                     '反転値
            by4 = 200 - by3                     '反転値
            by6 = 200 - by5                     '反転値
            ' The text boxes are converted to Byte, so non-numeric text or values above 255 throw
            ' and land in the catch below.
            Dim TX_AAD As Byte = Tx_ADD1.Text   'アドレス宛先
            Dim TX_AAD2 As Byte = Tx_ADD2.Text  'アドレス宛先
            SerialPort1.Parity = IO.Ports.Parity.None
            Dim byteSend() As Byte = {250, TX_AAD, TX_AAD2, by1, by2, by3, by4, by5, by6}
            SerialPort1.Write(byteSend, 0, byteSend.Length)
        Catch ex As Exception
            Timer1.Enabled = False
            Button1.BackColor = Color.Red
            Button1.Text = "バー調整 停止"
            Button1.ForeColor = Color.Black
            MessageBox.Show(ex.Message, "エラー")
        End Try

    End Sub

    ''' <summary>
    ''' Sends the short four-byte frame: 250 and the three ON values. It is shared by the bar loop
    ''' and the preset buttons.
    ''' </summary>
    Private Sub SP2()
        '同時点灯時対応コマンド　コマンド１設定[250]：第１条目コマンド　オフセット降順データ３単位送信
        TextBox1.Text = ""
        TextBox1.Text = "250 , " & by1 & " , " & by3 & " , " & by5
        Try
            SerialPort1.Parity = IO.Ports.Parity.None
            Dim byteSend() As Byte = {250, by1, by3, by5}
            SerialPort1.Write(byteSend, 0, byteSend.Length)
        Catch ex As Exception
            ' A failed write stops the bar loop, so a closed or lost port does not raise the
            ' message box on every tick.
            Timer1.Enabled = False
            Button1.BackColor = Color.Red
            Button1.Text = "バー調整 停止"
            Button1.ForeColor = Color.Black
            MessageBox.Show(ex.Message, "エラー")
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes Memori1 only; the button captions keep the text set at load.
    ''' </summary>
    Private Sub ボタンカラー更新(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Re1.Click
        ボタンカラー取得()
    End Sub

    Private Sub データ表示１()

        LB1.Items.Clear()
        ' The folder is resolved against the current working directory, like Button_Data.
        Dim di As New IO.DirectoryInfo("Color_Data")
        LB1.Items.AddRange(di.GetFiles()) 'DirectoryInfoオブジェクトのGetFilesメソッドで
        'すべてのファイルを読み込む
    End Sub

    ''' <summary>
    ''' Loading is refused while Bt_ST1 is Lime, so Memori2 is never replaced while Timer2 reads it.
    ''' </summary>
    Private Sub LB1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB1.SelectedIndexChanged  'リスト選択
        If Bt_ST1.BackColor = Color.Lime Then
            MsgBox("プログラムを停止してから選択して下さい", MsgBoxStyle.OkOnly, "エラー")
        ElseIf LB1.SelectedIndex <> -1 Then
            ' The file path is built from the text of the selected list entry.
            Dim Filen As String = "Color_Data\" & LB1.Text
            TextBox3.Text = Filen
            Dim Reader As New Microsoft.VisualBasic.FileIO.TextFieldParser _
            (Filen, System.Text.Encoding.GetEncoding("Shift_JIS"))
            Reader.SetDelimiters(",")
            Dim Zurasu1 As Integer = 0
            Me1_2 = 0
            Dim currentRow As String()
            Try
                While Not Reader.EndOfData
                    currentRow = Reader.ReadFields()
                    Zurasu1 = currentRow.Length
                    Me1_2 += 1                              'サイズ取得
                End While
            Finally
                Reader.Close()
            End Try
            Zurasu1 -= 1
            ' Sized like Memori1, from the last row's field count and the row count. Each row
            ' needs at least five fields.
            ReDim Memori2(Zurasu1, Me1_2)
            Dim gyou1_1 As Integer = 0
            Reader = New Microsoft.VisualBasic.FileIO.TextFieldParser _
               (Filen, System.Text.Encoding.GetEncoding("Shift_JIS"))
            Reader.SetDelimiters(",")
            Try
                While Not Reader.EndOfData
                    currentRow = Reader.ReadFields()        'データ取得
                    Memori2(0, gyou1_1) = currentRow(0)     '色名    or  Time
                    Memori2(1, gyou1_1) = currentRow(1)     'デューティー比or反映時間
                    Memori2(2, gyou1_1) = currentRow(2)     '赤
                    Memori2(3, gyou1_1) = currentRow(3)     '青
                    Memori2(4, gyou1_1) = currentRow(4)     '緑
                    gyou1_1 += 1
                End While
            Finally
                Reader.Close()
            End Try
            ' Row 0 is never played, so a five-row file shows 4, which is the number of playable
            ' rows (1 to 4).
            Tx_M2c.Text = Me1_2 - 1     'テキストボックスにデータワード数 - １表示
        End If
    End Sub

    ''' <summary>
    ''' Toggles program playback. It needs a selected file and an open port.
    ''' </summary>
    Private Sub プログラム実行(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ST1.Click

        If LB1.SelectedIndex = -1 Then
            MsgBox("実行するプログラムを選択して下さい", MsgBoxStyle.OkOnly, "エラー")
        Else
            If SerialPort1.IsOpen = True Then
                If Bt_ST1.BackColor = Color.Red Then
                    ' Starting playback stops the bar loop so only Timer2 writes to the port.
                    Timer1.Enabled = False
                    Button1.BackColor = Color.Red
                    Button1.Text = "バー調整 停止"
                    Button1.ForeColor = Color.Black
                    Bt_ST1.BackColor = Color.Lime
                    Bt_ST1.Text = "プログラム実行"
                    Bt_ST1.ForeColor = Color.Black
                    Timer2.Enabled = True
                    ' Playback always restarts from row 1. Timer2.Interval keeps whatever the last
                    ' "time" row set.
                    Me1_3 = 1
                Else
                    Bt_ST1.BackColor = Color.Red
                    Bt_ST1.Text = "プログラム停止"
                    Bt_ST1.ForeColor = Color.Black
                    ' Stopping leaves Me1_3 as it is; the next start resets it.
                    Timer2.Enabled = False
                End If
            Else
                MessageBox.Show("通信ポートが閉じています")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Plays one row per tick. A "time" row changes the tick length and sends nothing; any other
    ''' row is sent as a nine-byte frame.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        If Memori2(0, Me1_3) = "time" Then
            ' Field 1 is in tens of milliseconds, so "time,30" makes later ticks 300 ms. It must
            ' be a positive number, because this line sits outside the Try.
            Timer2.Interval = Memori2(1, Me1_3) * 10
        Else                                                    ' 色設定
            Try

                by1 = Memori2(2, Me1_3)                     'バイト型based先頭値
                by3 = Memori2(3, Me1_3)
                by5 = Memori2(4, Me1_3)
                by2 = 200 - by1                             '反転値
                by4 = 200 - by3                             '反転値
                by6 = 200 - by5                             '反転値
                ' Fields 0 and 1 double as the two address bytes. For example, the row
                ' "1,2,150,0,200" sends 250,1,2,150,50,0,200,200,0.
                Dim TX_AAD As Byte = Memori2(0, Me1_3)      'アドレス宛先
                Dim TX_AAD2 As Byte = Memori2(1, Me1_3)     'アドレス宛先
                SerialPort1.Parity = IO.Ports.Parity.None
                Dim byteSend() As Byte = {250, TX_AAD, TX_AAD2, by1, by2, by3, by4, by5, by6}
                SerialPort1.Write(byteSend, 0, byteSend.Length)
            Catch ex As Exception
                ' A bad value or a failed write stops playback and returns Bt_ST1 to the stopped
                ' state.
                Bt_ST1.BackColor = Color.Red
                Bt_ST1.Text = "プログラム停止"
                Bt_ST1.ForeColor = Color.Black
                Timer2.Enabled = False
                MessageBox.Show(ex.Message, "エラー")
            End Try
        End If

        ' The index still advances after an error. With Me1_2 = 5 it runs 1, 2, 3, 4 and then
        ' wraps back to 1.
        Me1_3 += 1
        If Me1_3 >= Me1_2 Then
            Me1_3 = 1
        End If

    End Sub

    ''' <summary>
    ''' Only the file list is refreshed. Memori2 keeps the program loaded earlier until another
    ''' entry is selected.
    ''' </summary>
    Private Sub Bt_Re2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Re2.Click
        データ表示１()
    End Sub

End Class
