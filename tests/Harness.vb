Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real main form the way a person would: menu items and buttons are clicked only while
''' they are enabled, list and tray events are raised on the controls themselves, and each modal
''' window that opens meanwhile is answered by a timer.
''' </summary>
Friend Module Harness
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "classic-player-tests")

    ''' <summary>
    ''' The program's own default instance, which the dialogs reach as Main.
    ''' </summary>
    Function OpenMain() As Main
        Dim f As Main = Global.My.MyProject.Forms.Main
        f.mu_confirm.Checked = False
        f.Show()
        Pump(50)
        Return f
    End Function

    Sub CloseMain()
        Global.My.MyProject.Forms.Main = Nothing
        Pump(50)
    End Sub

    Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    Function WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 3000) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do Until condition()
            If Date.Now > until Then Return False
            Pump(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Writes a silent 8 kHz, 8-bit mono WAV file of the given length.
    ''' </summary>
    Function Wav(ByVal name As String, Optional ByVal seconds As Double = 5) As String
        Directory.CreateDirectory(Folder)
        Dim file As String = Path.Combine(Folder, name & ".wav")
        Dim samples As Integer = CInt(8000 * seconds)
        Using w As New BinaryWriter(IO.File.Create(file))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + samples) : w.Write("WAVE".ToCharArray())
            w.Write("fmt ".ToCharArray()) : w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1))
            w.Write(8000) : w.Write(8000) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write("data".ToCharArray()) : w.Write(samples)
            w.Write(Enumerable.Repeat(CByte(128), samples).ToArray())
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Drops the files on the playlist, as a file manager would.
    ''' </summary>
    Sub Drop(ByVal f As Main, ByVal ParamArray files() As String)
        Dim data As New DataObject(DataFormats.FileDrop, files)
        Dim e As New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        Raise(f.lbPlaylist, "OnDragEnter", e)
        Assert.Equal(DragDropEffects.All, e.Effect)
        Raise(f.lbPlaylist, "OnDragDrop", e)
    End Sub

    Function Playlist(ByVal f As Main) As String()
        Return f.lbPlaylist.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    Function Paths(ByVal f As Main) As String()
        Return f.lbPaths.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray()
    End Function

    Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Function Mouse() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
    End Function

    Sub Click(ByVal item As ToolStripItem)
        Assert.True(item.Enabled, item.Text & " is greyed out")
        item.PerformClick()
        Pump(20)
    End Sub

    Sub Click(ByVal button As Button)
        Assert.True(button.Enabled, button.Name & " is greyed out")
        button.PerformClick()
        Pump(20)
    End Sub

    ''' <summary>
    ''' Runs the action while a timer answers the modal windows that it opens, in order: a message
    ''' box gets the next DialogResult, a file dialog the next file names (quoted, space-separated),
    ''' and any other window the next Action(Of Form). Returns "caption: text" of each message box
    ''' and the caption of each other window.
    ''' </summary>
    Function Answering(ByVal action As Action, ByVal ParamArray replies() As Object) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not open.Modal OrElse Not open.Visible OrElse answered.Contains(open) Then Continue For
                    answered.Add(open)
                    Dim reply As Object = replies(seen.Count)
                    Dim text = open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                    If text IsNot Nothing Then
                        seen.Add(open.Text & ": " & text.GetValue(open))
                        open.DialogResult = reply
                    ElseIf TypeOf reply Is String Then
                        seen.Add(open.Text)
                        Dim dialog = open.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(open)
                        CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = reply
                        CType(Field(dialog, "openSaveButton"), Button).PerformClick()
                    Else
                        seen.Add(open.Text)
                        ' Run after this tick, so that a message box that it opens is answered too.
                        open.BeginInvoke(reply, open)
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
            Pump(100)
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    Private Function Field(ByVal dialog As Object, ByVal name As String) As Object
        Return GetType(FileDialog).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog)
    End Function

    Function Quoted(ByVal ParamArray files() As String) As String
        Return String.Join(" ", files.Select(Function(s) """" & s & """"))
    End Function
End Module

''' <summary>
''' Each test gets the program's main form, shown, and leaves it disposed.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly f As Main = OpenMain()

    ''' <summary>
    ''' Writes WAV files of the given length and drops them on the playlist.
    ''' </summary>
    Protected Function Add(ByVal seconds As Double, ByVal ParamArray names() As String) As String()
        Dim files() As String = names.Select(Function(n) Wav(n, seconds)).ToArray()
        Drop(f, files)
        Return files
    End Function

    Protected ReadOnly Property Playing As String
        Get
            Return f.AxWindowsMediaPlayer1.currentMedia.name
        End Get
    End Property

    Protected ReadOnly Property Status As String
        Get
            Return f.ToolStripStatusLabel2.Text
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseMain()
    End Sub
End Class
