<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as a user would: keys go through the form's own key handling, and modal windows
''' are answered from a timer that runs inside their message loop.
''' </summary>
Friend Module Ui

    ''' <summary>As the program shows it: Load has run.</summary>
    Friend Function ShownForm1() As Form1
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>A key pressed in the form, such as Keys.Control Or Keys.N.</summary>
    Friend Sub Press(ByVal form As Form, ByVal keyData As Keys)
        Dim msg As Message = Message.Create(form.Handle, &H100, CType(keyData And Keys.KeyCode, IntPtr), IntPtr.Zero)
        Invoke(form, "ProcessCmdKey", msg, keyData)
    End Sub

    ''' <summary>Calls a protected On... method, as the control does when the user acts on it.</summary>
    Friend Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>A left click on the middle of a grid cell.</summary>
    Friend Sub ClickCell(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer)
        Dim cell As Rectangle = grid.GetCellDisplayRectangle(column, row, False)
        Dim mouse As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
        Invoke(grid, "OnMouseDown", mouse)
        Invoke(grid, "OnMouseClick", mouse)
        Invoke(grid, "OnMouseUp", mouse)
    End Sub

    ''' <summary>
    ''' Runs the action and answers the modal windows it opens, in order: a message box by its
    ''' button with the answer's text, a file dialog by typing the answer as the file name and
    ''' accepting. A window with no answer left is closed. Returns each window's title and message.
    ''' </summary>
    Friend Function Answering(ByVal action As Action, ByVal ParamArray answers() As String) As List(Of String)
        Dim shown As New List(Of String)
        Dim pending As New Queue(Of String)(answers)
        Dim answered As New HashSet(Of Form)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' A file dialog keeps its window between uses, so a hidden one counts as new.
                    answered.RemoveWhere(Function(f) Not f.Visible)
                    For Each modal As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso Not answered.Contains(f)).ToArray()
                        answered.Add(modal)
                        Dim message As FieldInfo = modal.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        shown.Add(modal.Text & "|" & If(message Is Nothing, "", message.GetValue(modal)))
                        If pending.Count = 0 Then
                            modal.Close()
                            Continue For
                        End If
                        Dim answer As String = pending.Dequeue()
                        Dim button As Button = modal.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = answer)
                        If button Is Nothing Then
                            modal.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = answer
                            button = modal.AcceptButton
                        End If
                        button.PerformClick()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Assert.Empty(pending)
        Return shown
    End Function

    ''' <summary>Lets the form's timers and events run for a while.</summary>
    Friend Sub Pump(ByVal milliseconds As Integer)
        Dim clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>A new empty folder for a test's files.</summary>
    Friend Function TempFolder() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "hush4-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

End Module

''' <summary>A test class whose tests each get their own shown Form1, closed after.</summary>
Public MustInherit Class ShownForm1Test
    Implements IDisposable

    Protected ReadOnly form As Form1 = ShownForm1()

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

End Class
