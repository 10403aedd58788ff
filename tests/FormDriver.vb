Imports System.Reflection

''' <summary>
''' Starts Form1 as the program does, in a fresh working directory that holds copies of the
''' shipped CsvFiles, and drives it as a user would.
''' </summary>
Friend NotInheritable Class FormDriver
    Implements IDisposable

    Private Shared ReadOnly ShiftJis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")

    Public Shared ReadOnly KitchenRows As String() = {
        "アーサー,LV9,★×6,招きネコの激運,招きネコの幸運,ネコの吹奏術",
        "アキラ,LV9,★×6,ネコの解体術【大】,ネコの採取術,ネコのカリスマ",
        "アラン,LV9,★×6,ネコの防御術【大】,ネコの防御術【小】,ネコの体術【小】",
        "イズミ,LV8,★×5,ネコの暴れ撃ち,ネコの射撃術,ネコの火事場力",
        "ウドン,LV7,★×4,ネコの体術【大】,ネコの調合術【大】,ネコの医療術"}

    Public ReadOnly Form As brivonix.Form1

    ''' <param name="files">CSV files to write before the start, as name and lines.</param>
    Public Sub New(ParamArray files As Tuple(Of String, String())())
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(folder, "CsvFiles"))
        For Each shipped In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CsvFiles"))
            File.Copy(shipped, Path.Combine(folder, "CsvFiles", Path.GetFileName(shipped)))
        Next
        Environment.CurrentDirectory = folder
        For Each written In files
            File.WriteAllLines(Path.Combine("CsvFiles", written.Item1), written.Item2, ShiftJis)
        Next
        Form = New brivonix.Form1()
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Shared Function Csv(name As String, ParamArray lines As String()) As Tuple(Of String, String())
        Return Tuple.Create(name, lines)
    End Function

    Public Function ReadCsv(name As String) As String()
        Return File.ReadAllLines(Path.Combine("CsvFiles", name), ShiftJis)
    End Function

    Public Function Find(Of T As Control)(name As String) As T
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Public Function Text(name As String) As String
        Return Find(Of Control)(name).Text
    End Function

    Public ReadOnly Property Grid As DataGridView
        Get
            Return Find(Of DataGridView)("DataGridViewKitchenMovementProbability")
        End Get
    End Property

    ''' <summary>Cells 0 to 9 of a grid row, joined by spaces.</summary>
    Public Function GridRow(grid As DataGridView, row As Integer) As String
        Return String.Join(" ", Enumerable.Range(0, grid.ColumnCount).Select(Function(c) grid(c, row).FormattedValue))
    End Function

    Public Function Items(name As String) As String()
        Return Find(Of ListBox)(name).Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
    End Function

    ''' <summary>Selects the tab that holds the control, then clicks it with the mouse.</summary>
    Public Sub Click(name As String)
        Dim target = Find(Of Control)(name)
        Find(Of TabControl)("TabAll").SelectedTab = CType(target.Parent, TabPage)
        Application.DoEvents()
        If TypeOf target Is Button Then
            CType(target, Button).PerformClick()
        Else
            MouseClick(target, New Point(3, 3))
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks the list entry that reads item.</summary>
    Public Sub ClickItem(name As String, item As String)
        Dim list = Find(Of ListBox)(name)
        MouseClick(list, list.GetItemRectangle(list.Items.IndexOf(item)).Location + New Size(5, 3))
    End Sub

    Private Shared Sub MouseClick(target As Control, at As Point)
        Dim windowProcedure = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim position = New IntPtr((at.Y << 16) Or at.X)
        windowProcedure.Invoke(target, {Message.Create(target.Handle, &H201, New IntPtr(1), position)})
        windowProcedure.Invoke(target, {Message.Create(target.Handle, &H202, IntPtr.Zero, position)})
        Application.DoEvents()
    End Sub

    ''' <summary>Picks value in a combo cell of the activation grid through its editing control.</summary>
    Public Sub EditCell(column As Integer, row As Integer, value As String)
        Grid.CurrentCell = Grid(column, row)
        Grid.BeginEdit(True)
        CType(Grid.EditingControl, DataGridViewComboBoxEditingControl).SelectedItem = value
        Grid.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs action, answers the message box it shows with the button labelled reply, and returns
    ''' the message, or Nothing when no box was shown.
    ''' </summary>
    Public Function Answer(reply As String, action As Action) As String
        Dim shown As String = Nothing
        Dim watch As New Timer With {.Interval = 50}
        AddHandler watch.Tick,
            Sub()
                Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot Form)
                If box Is Nothing Then Return
                watch.Stop()
                shown = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = reply).PerformClick()
            End Sub
        watch.Start()
        action()
        watch.Dispose()
        Return shown
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class
