''' <summary>
''' The main window as a user has it: made with the program's output folder, shown, and watched by a
''' timer that answers every modal window it opens, since a modal window blocks the run until it is
''' closed. Message boxes are closed and their texts kept in Messages; each other dialog is handed to
''' the next of Answers.
''' </summary>
Friend Class Ui
    Implements IDisposable

    Public ReadOnly Main As frmMain
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)
    Private WithEvents Watch As New Timer With {.Interval = 50}

    Public Sub New()
        Main = New frmMain()
        Main.strFilePath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        ' The pointer stays off the window, so only the tests move the mouse on the map.
        Cursor.Position = Point.Empty
        Watch.Start()
        Main.Show()
        Application.DoEvents()
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If open Is Main OrElse Not Answered.Add(open) Then Continue For
            ' Mono's message box keeps its text in a private field.
            Dim text As Reflection.FieldInfo = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If text IsNot Nothing Then
                Messages.Add(CStr(text.GetValue(open)))
                open.Close()
            ElseIf Answers.Count > 0 Then
                Answers.Dequeue()(open)
            End If
        Next
    End Sub

    ''' <summary>Lets the window handle what is queued, for a while.</summary>
    Public Sub Wait(Optional ByVal milliseconds As Integer = 200)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Stop()
        Main.Dispose()
    End Sub

    ''' <summary>Every control inside a window.</summary>
    Public Shared Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(Controls(child)))
    End Function

    Public Shared Sub Press(ByVal dialog As Form, ByVal button As String)
        Controls(dialog).OfType(Of Button)().First(Function(found) found.Text = button).PerformClick()
    End Sub

    ''' <summary>Answers an input box with the text.</summary>
    Public Shared Function Typing(ByVal text As String) As Action(Of Form)
        Return Sub(dialog As Form)
                   Controls(dialog).OfType(Of TextBox)().First().Text = text
                   Press(dialog, "OK")
               End Sub
    End Function

    ''' <summary>Answers a colour dialog with the colour (Mono's dialog form keeps its dialog in owner).</summary>
    Public Shared Function Picking(ByVal colour As Color) As Action(Of Form)
        Return Sub(dialog As Form)
                   Dim owner As Object = dialog.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
                   CType(owner, ColorDialog).Color = colour
                   Press(dialog, "OK")
               End Sub
    End Function

    ''' <summary>Answers a save dialog with the file name.</summary>
    Public Shared Function Saving(ByVal path As String) As Action(Of Form)
        Return Sub(dialog As Form)
                   Controls(dialog).OfType(Of ComboBox)().First(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Press(dialog, "Save")
               End Sub
    End Function

    ''' <summary>Raises a protected event method of a control, as a user's mouse or slider would.</summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Public Sub Mouse(ByVal action As String, ByVal x As Integer, ByVal y As Integer)
        Raise(Main.AxMap1, "OnMouse" & action, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ''' <summary>The map's item of the layer whose name starts with the text.</summary>
    Public Function Layer(ByVal name As String) As AxMapWinGIS.MapItem
        Return Main.AxMap1.Items.First(Function(item) item.Name.StartsWith(name))
    End Function

    Public Function Circles() As List(Of AxMapWinGIS.MapCircle)
        Return Main.AxMap1.Items.SelectMany(Function(item) item.Circles).ToList()
    End Function

    Public Function Labels() As List(Of String)
        Return Main.AxMap1.Items.SelectMany(Function(item) item.Labels).Select(Function(label) label.Text).ToList()
    End Function

    Public Function Events() As List(Of TreeNode)
        Return Main.tvwEvents.Nodes.Cast(Of TreeNode)().ToList()
    End Function

    ''' <summary>The texts under one event's Event, Victim or Offendor branch.</summary>
    Public Shared Function Details(ByVal node As TreeNode, ByVal branch As Integer) As List(Of String)
        Return node.Nodes(branch).Nodes.Cast(Of TreeNode)().Select(Function(detail) detail.Text).ToList()
    End Function
End Class
