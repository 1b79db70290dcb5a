Imports System.IO
Imports System.Text

''' <summary>
''' One working folder for the whole run, holding copies of the shipped Button_Data and
''' Color_Data, with the board stand-in (board.sh) listening there as COM3. Tests read what it
''' received and drive Form1 through its own controls.
''' </summary>
Public Class BoardFixture
    Implements IDisposable

    Private ReadOnly board As Process
    Private ReadOnly received As New StringBuilder
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "rgbled-" & Guid.NewGuid().ToString("N"))
    Private Shown As String
    Friend Shared ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("Shift_JIS")

    Public Sub New()
        Dim built As String = AppDomain.CurrentDomain.BaseDirectory
        For Each dataFolder In {"Button_Data", "Color_Data"}
            Directory.CreateDirectory(Path.Combine(Folder, dataFolder))
            For Each source In Directory.GetFiles(Path.Combine(built, dataFolder))
                IO.File.Copy(source, Path.Combine(Folder, dataFolder, Path.GetFileName(source)))
            Next
        Next
        Environment.CurrentDirectory = Folder
        board = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(built, "board.sh") & """ COM3") With {
            .WorkingDirectory = Folder, .UseShellExecute = False,
            .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim reader As New Threading.Thread(
            Sub()
                Dim c As Integer = board.StandardOutput.Read()
                While c <> -1
                    SyncLock received
                        received.Append(ChrW(c))
                    End SyncLock
                    c = board.StandardOutput.Read()
                End While
            End Sub) With {.IsBackground = True}
        reader.Start()
        WaitFor(Function() IO.File.Exists(Path.Combine(Folder, "COM3")))
    End Sub

    ''' <summary>
    ''' Creates and shows the window, as the program's start does. A timer on the window's thread
    ''' closes each message box it shows and keeps its caption and text in Shown.
    ''' </summary>
    Friend Function Start() As Form1
        Dim form As New Form1
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If box.Modal Then
                        ' Mono's message box keeps its text in this field and its caption in Text.
                        Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        Shown = box.Text & "|" & CStr(text.GetValue(box))
                        box.Close()
                        Exit For
                    End If
                Next
            End Sub
        AddHandler form.Disposed, Sub() closer.Dispose()
        closer.Start()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Runs an action that shows a message box and returns the box's caption and text.</summary>
    Friend Function MessageOf(action As Action) As String
        Shown = Nothing
        action()
        Return Shown
    End Function

    ''' <summary>What the board received, a frame a line, since the last call.</summary>
    Friend Function Take() As String
        SyncLock received
            Dim text As String = received.ToString().Trim()
            received.Clear()
            Return text
        End SyncLock
    End Function

    ''' <summary>Waits, pumping the window's messages, until the board has received the frames.</summary>
    Friend Function WaitForFrames(ParamArray frames As String()) As String
        Dim expected As String = String.Join(vbLf, frames)
        WaitFor(Function()
                    SyncLock received
                        Return received.ToString().Contains(expected)
                    End SyncLock
                End Function)
        Return Take()
    End Function

    Private Shared Sub WaitFor(condition As Func(Of Boolean), Optional milliseconds As Integer = 5000)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While Not condition() AndAlso watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("bash", "-c ""kill " & board.Id & """").WaitForExit()
        board.WaitForExit(5000)
        Directory.Delete(Folder, True)
    End Sub
End Class

<CollectionDefinition("Board")>
Public Class BoardCollection
    Implements ICollectionFixture(Of BoardFixture)
End Class
