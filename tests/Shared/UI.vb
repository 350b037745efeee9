Imports System.IO
Imports System.Reflection

''' <summary>Drives forms as a user would: modal dialogs answered on a timer, clicks, waits.</summary>
Public Module UI

    Public Function Shown(Of T As Form)(ByVal f As T) As T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Whether the form has raised Shown, so its Load has ended: under Mono a dialog is already
    ''' visible and open while its Load runs (and pumps messages).</summary>
    Public Function Ready(ByVal f As Form) As Boolean
        Return f.Visible AndAlso CBool(GetType(Form).GetField("shown_raised", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
    End Function

    ''' <summary>Runs act on the first open form that match accepts, once it is Ready (a modal dialog).</summary>
    Public Sub OnForm(ByVal match As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) Ready(x) AndAlso match(x))
                                If f IsNot Nothing Then
                                    tm.Stop()
                                    act(f)
                                End If
                            End Sub
        tm.Start()
    End Sub

    Public Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        OnForm(Function(f) TypeOf f Is T, Sub(f) act(CType(f, T)))
    End Sub

    Public Sub OnMessageBox(ByVal answer As DialogResult)
        OnForm(Function(f) f.GetType.Name = "MessageBoxForm", Sub(f) f.DialogResult = answer)
    End Sub

    ''' <summary>Answers the next file dialog with this file name.</summary>
    Public Sub OnFileDialog(ByVal fileName As String)
        OnForm(Function(f) f.GetType.FullName.Contains("CommonDialog"),
               Sub(f)
                   Dim box As ComboBox = f.Controls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                   box.Text = fileName
                   f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
               End Sub)
    End Sub

    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Sub Pump(ByVal milliseconds As Integer)
        Dim sw As Stopwatch = Stopwatch.StartNew
        Do While sw.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim sw As Stopwatch = Stopwatch.StartNew
        Do Until condition() OrElse sw.Elapsed.TotalSeconds > seconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Xunit.Assert.True(condition(), "timed out waiting")
    End Sub

    ''' <summary>Presses a masked edit's spin button (the upper one when up).</summary>
    Public Sub Spin(ByVal edit As Control, ByVal up As Boolean)
        Dim spinner As Control = edit.Controls.Cast(Of Control).First(Function(c) c.Dock = DockStyle.Right)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(spinner, {New MouseEventArgs(MouseButtons.Left, 1, 1, If(up, 1, spinner.Height - 1), 0)})
    End Sub

    ''' <summary>Whether the whole control can be seen: shown, and inside the client area of each of its parents.</summary>
    Public Function InView(ByVal c As Control) As Boolean
        Dim r As Drawing.Rectangle = c.RectangleToScreen(c.ClientRectangle)
        Dim p As Control = c.Parent
        Do While p IsNot Nothing
            If Not p.RectangleToScreen(p.ClientRectangle).Contains(r) Then Return False
            p = p.Parent
        Loop
        Return c.Visible
    End Function

    ''' <summary>All cell texts of an .xls file, tab-separated.</summary>
    Public Function XlsText(ByVal file As String) As String
        Using s As New FileStream(file, FileMode.Open, FileAccess.Read)
            Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook(s)
            Dim sheet As NPOI.SS.UserModel.ISheet = book.GetSheetAt(0)
            Dim text As New Text.StringBuilder
            For i As Integer = sheet.FirstRowNum To sheet.LastRowNum
                If sheet.GetRow(i) Is Nothing Then Continue For
                For Each c As NPOI.SS.UserModel.ICell In sheet.GetRow(i).Cells
                    text.Append(c.ToString).Append(vbTab)
                Next
                text.AppendLine()
            Next
            Return text.ToString
        End Using
    End Function

    ''' <summary>Points Mono's event log at a fresh folder (MONO_EVENTLOG_TYPE=local) and returns it.</summary>
    Public Function EventLogFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath, "eventlog-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Environment.SetEnvironmentVariable("MONO_EVENTLOG_TYPE", "local:" & dir)
        Return dir
    End Function

    Public Function AllText(ByVal dir As String) As String
        Return String.Join(vbLf, Directory.GetFiles(dir, "*", SearchOption.AllDirectories).Select(Function(f) File.ReadAllText(f)))
    End Function

    ''' <summary>
    ''' Starts a program twice the way users do (run.sh): the first copy shows its splash, the second
    ''' only the trial's message box (titled with the program's name) and no splash of its own.
    ''' </summary>
    Public Sub AssertSecondCopyRefused(ByVal part As String)
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(root, "run.sh"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        Dim name As String = Path.GetFileNameWithoutExtension(Directory.GetFiles(Path.Combine(root, Directory.GetDirectories(root, part & "_*")(0), "src"), "*.vbproj")(0))
        Dim splash As String = "The application will start in"
        Dim messageBox As New Text.RegularExpressions.Regex("""" & name & """: \(\)[^\n]*(\n[^\n]*){0,3}\n\s+0x[0-9a-f]+ ""OK""")
        Dim copies As New List(Of Process)
        Try
            copies.Add(Process.Start(New ProcessStartInfo("bash", "run.sh " & part) With {.WorkingDirectory = root, .UseShellExecute = False}))
            WaitFor(Function() Windows().Contains(splash), 60)
            copies.Add(Process.Start(New ProcessStartInfo("bash", "run.sh " & part) With {.WorkingDirectory = root, .UseShellExecute = False}))
            WaitFor(Function() messageBox.IsMatch(Windows()), 60)
            Xunit.Assert.Equal(1, Text.RegularExpressions.Regex.Matches(Windows(), splash).Count)
        Finally
            For Each p As Process In copies
                If Not p.HasExited Then p.Kill()
            Next
        End Try
    End Sub

    Private Function Windows() As String
        Dim tree As Process = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return tree.StandardOutput.ReadToEnd
    End Function

    ''' <summary>Points at the node, opens the tree's context menu and clicks the item at the end of
    ''' the captions (sub-menus first).</summary>
    Public Sub Menu(ByVal tree As Control, ByVal n As Infragistics.Win.UltraWinTree.UltraTreeNode, ByVal ParamArray captions() As String)
        Dim p As New Drawing.Point(n.Bounds.X + 2, n.Bounds.Y + 2)
        GetType(Control).GetMethod("OnMouseMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, {New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y, 0)})
        Dim strip As ContextMenuStrip = tree.ContextMenuStrip
        strip.Show(tree, p)
        Dim items As ToolStripItemCollection = strip.Items
        Dim item As ToolStripMenuItem = Nothing
        For i As Integer = 0 To captions.Length - 1
            Dim caption As String = captions(i)
            item = items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = caption)
            If i < captions.Length - 1 Then
                item.ShowDropDown()
                items = item.DropDownItems
            End If
        Next
        strip.Close()
        item.PerformClick()
    End Sub

    ''' <summary>Runs act and returns the texts of the message boxes it shows (each answered OK).</summary>
    Public Function MessagesDuring(ByVal act As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each m As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) Ready(o) AndAlso o.GetType.Name = "MessageBoxForm").ToArray
                                    texts.Add(CStr(m.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(m)))
                                    m.DialogResult = DialogResult.OK
                                Next
                            End Sub
        tm.Start()
        Try
            act()
        Finally
            tm.Stop()
        End Try
        Return texts
    End Function

End Module
