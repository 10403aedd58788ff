' Handles the kitchen movement-probability grid: it turns two checked skills into one combined
' percentage, saves the grid to one of three CSV slots and loads it back, and pushes combo-box
' cell choices straight into the grid. Both the checked-skill calculation and the grid read the
' five rows and columns 3–5 of DataGridViewKitchenMovementProbability, and the calculation takes
' its numbers from KitchenMovementProbability. Loads and combo changes call
' DataGridViewKitchenMovementProbability_Cal afterwards. The form field DataGridViewComboBox links
' the edit-start, selection-change and edit-end handlers, so the handler attached when an edit
' starts is detached from that same control when the edit ends.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "台所･ダイニング･リビング-移動判定設定"

    '---台所･ダイニング･リビングの移動判定設定部分---
    '台所･ダイニング･リビング-判定時間割合保存用

    '---選択変更時に状態移移動率を計算---
    '台所状態遷移表選択変更時
    Private Sub CheckedListBoxKitchenMovementProbability_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckedListBoxKitchenMovementProbability.SelectedIndexChanged

        '状態移行率計算用(行列番号)
        Dim KitchenRow% = 0

        '選択されたスキル
        Dim SelectedSkill(1) As String
        ' Holds the values copied from KitchenMovementProbability as strings, which are turned
        ' back into numbers with CDbl when the row factor is computed.
        Dim SelectedSkillProbability(1) As String
        Dim CheckedIndex% = 0
        Dim SplitChecked(1) As String

        '状態移行率計算用
        Dim MovementProbabilityTemp As Decimal = 1D
        ' The result is shown only when exactly two skills are checked; with any other count
        ' the box is cleared.
        If Me.CheckedListBoxKitchenMovementProbability.CheckedItems.Count = 2 Then
            '選択されている項目を取得and対応するスタート地点・終了地点の値を配列へ
            'スキル1
            SplitChecked = Me.CheckedListBoxKitchenMovementProbability.CheckedItems(0).Split("｜")
            ' Each list item holds a percentage and a skill name separated by a full-width bar,
            ' and only the name after the bar is matched against the grid.
            SelectedSkill(0) = SplitChecked(1)

            'スキル2
            SplitChecked = Me.CheckedListBoxKitchenMovementProbability.CheckedItems(1).Split("｜")
            SelectedSkill(1) = SplitChecked(1)

            '状態移行率の計算And表示
            For KitchenRow = 0 To 4
                ' Reset for each row so that a skill matching none of this row's cells counts
                ' as zero.
                SelectedSkillProbability(0) = 0
                SelectedSkillProbability(1) = 0
                For CheckedIndex = 0 To 1
                    ' Columns 3, 4 and 5 hold skill names and map to KitchenMovementProbability
                    ' columns 0, 1 and 2; because of ElseIf, only the first matching column in a
                    ' row is used.
                    If SelectedSkill(CheckedIndex) = Me.DataGridViewKitchenMovementProbability(3, KitchenRow).Value Then
                        SelectedSkillProbability(CheckedIndex) = Me.KitchenMovementProbability(KitchenRow, 0)
                    ElseIf SelectedSkill(CheckedIndex) = Me.DataGridViewKitchenMovementProbability(4, KitchenRow).Value Then
                        SelectedSkillProbability(CheckedIndex) = Me.KitchenMovementProbability(KitchenRow, 1)
                    ElseIf SelectedSkill(CheckedIndex) = Me.DataGridViewKitchenMovementProbability(5, KitchenRow).Value Then
                        SelectedSkillProbability(CheckedIndex) = Me.KitchenMovementProbability(KitchenRow, 2)
                    End If
                Next
                ' Each row multiplies the running product by (1 - p1 - p2), treating each row's
                ' two values as exclusive and the rows as independent; with 0.1 and 0.2 in one row
                ' and no match elsewhere, the product ends at 0.7.
                MovementProbabilityTemp = MovementProbabilityTemp * (1 - CDbl(SelectedSkillProbability(0)) - CDbl(SelectedSkillProbability(1)))
            Next
            ' One minus the product, truncated to one decimal place as a percentage: 0.3 gives
            ' Fix(300)/10 = 30 and shows "30％", and 0.12345 gives Fix(123.45)/10 = 12.3.
            Me.TextBoxKitchenMovementProbabilityChecked.Text = Fix((1 - MovementProbabilityTemp) * 1000) / 10 & "％"
        Else
            Me.TextBoxKitchenMovementProbabilityChecked.Text = Nothing
        End If
    End Sub

    '---セーブ＆ロード機能---
    '保存
    Private Sub ButtonKitchenSave1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKitchenSave1.Click
        Dim AnswerK1 As MsgBoxResult
        ' The slot file is written only when the user answers Yes; No leaves any existing file
        ' untouched.
        AnswerK1 = MsgBox("「No.1」へ保存しますか？", MsgBoxStyle.YesNo, "保存の確認ウィンドウ")
        If AnswerK1 = MsgBoxResult.Yes Then

            Dim KitchenRow% = 0
            Dim KitchenColumn% = 0
            Dim CsvLine As String

            ' False overwrites the slot file rather than appending; the relative path resolves
            ' against the current working directory, and the CsvFiles folder must already exist;
            ' the Shift-JIS encoding matches the loaders.
            Dim writer As New System.IO.StreamWriter("CsvFiles\KitchenData1.csv", False, System.Text.Encoding.GetEncoding("Shift-JIS"))

            For KitchenRow = 0 To 4
                ' Each line holds one row's six cells joined by commas without quoting, so cell
                ' values must not contain commas.
                CsvLine = Me.DataGridViewKitchenMovementProbability(0, KitchenRow).Value
                ' Columns 1–5 follow column 0, giving six fields per line in the order the loaders
                ' read back as SplitCsv(0) to SplitCsv(5).
                For KitchenColumn = 1 To 5
                    CsvLine &= "," & Me.DataGridViewKitchenMovementProbability(KitchenColumn, KitchenRow).Value
                Next
                writer.WriteLine(CsvLine)
            Next
            ' Closing flushes the buffered lines to disk, so the file is complete only after this
            ' call.
            writer.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same as slot 1 but writes KitchenData2.csv; any change to the line format has to be made in
    ''' all three save handlers and all three load handlers together.
    ''' </summary>
    Private Sub ButtonKitchenSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKitchenSave2.Click
        Dim AnswerK2 As MsgBoxResult
        AnswerK2 = MsgBox("「No.2」へ保存しますか？", MsgBoxStyle.YesNo, "保存の確認ウィンドウ")
        If AnswerK2 = MsgBoxResult.Yes Then

            Dim KitchenRow% = 0
            Dim KitchenColumn% = 0
            Dim CsvLine As String

            Dim writer As New System.IO.StreamWriter("CsvFiles\KitchenData2.csv", False, System.Text.Encoding.GetEncoding("Shift-JIS"))

            For KitchenRow = 0 To 4
                CsvLine = Me.DataGridViewKitchenMovementProbability(0, KitchenRow).Value
                For KitchenColumn = 1 To 5
                    CsvLine &= "," & Me.DataGridViewKitchenMovementProbability(KitchenColumn, KitchenRow).Value
                Next
                writer.WriteLine(CsvLine)
            Next
            writer.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same as slot 1 but writes KitchenData3.csv.
    ''' </summary>
    Private Sub ButtonKitchenSave3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKitchenSave3.Click
        Dim AnswerK3 As MsgBoxResult
        AnswerK3 = MsgBox("「No.3」へ保存しますか？", MsgBoxStyle.YesNo, "保存の確認ウィンドウ")
        If AnswerK3 = MsgBoxResult.Yes Then

            Dim KitchenRow% = 0
            Dim KitchenColumn% = 0
            Dim CsvLine As String

            Dim writer As New System.IO.StreamWriter("CsvFiles\KitchenData3.csv", False, System.Text.Encoding.GetEncoding("Shift-JIS"))

            For KitchenRow = 0 To 4
                CsvLine = Me.DataGridViewKitchenMovementProbability(0, KitchenRow).Value
                For KitchenColumn = 1 To 5
                    CsvLine &= "," & Me.DataGridViewKitchenMovementProbability(KitchenColumn, KitchenRow).Value
                Next
                writer.WriteLine(CsvLine)
            Next
            writer.Close()
        End If
    End Sub

    '読み込み
    Private Sub ButtonKitchenLoad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKitchenLoad1.Click
        Dim CsvLine As String
        Dim SplitCsv() As String
        Dim KitchenRow As Integer = 0

        ' The slot file must already exist, because opening a missing file raises an exception; it
        ' is read with the same Shift-JIS encoding it was saved with.
        Dim reader As New System.IO.StreamReader("CsvFiles\KitchenData1.csv", System.Text.Encoding.GetEncoding("Shift-JIS"))
        For KitchenRow = 0 To 4
            CsvLine = reader.ReadLine
            ' At end of file ReadLine returns Nothing, which VB's = "" treats as equal, so a file
            ' with fewer than five lines stops early and the remaining grid rows keep their
            ' current values.
            If CsvLine = "" Then
                Exit For
            End If
            ' The line must split into at least six fields; a shorter line makes the SplitCsv(n)
            ' accesses below raise an index exception.
            SplitCsv = CsvLine.Split(","c)

            Me.DataGridViewKitchenMovementProbability(0, KitchenRow).Value = SplitCsv(0)
            Me.DataGridViewKitchenMovementProbability(1, KitchenRow).Value = SplitCsv(1)
            Me.DataGridViewKitchenMovementProbability(2, KitchenRow).Value = SplitCsv(2)
            Me.DataGridViewKitchenMovementProbability(3, KitchenRow).Value = SplitCsv(3)
            Me.DataGridViewKitchenMovementProbability(4, KitchenRow).Value = SplitCsv(4)
            Me.DataGridViewKitchenMovementProbability(5, KitchenRow).Value = SplitCsv(5)
        Next

        reader.Close()

        ' Recalculation runs once, after every row is filled and the reader is closed, with
        ' Nothing for both event arguments.
        Call DataGridViewKitchenMovementProbability_Cal(Nothing, Nothing) '台所状態遷移表数値再計算

    End Sub

    ''' <summary>
    ''' Same as slot 1 but reads KitchenData2.csv.
    ''' </summary>
    Private Sub ButtonKitchenLoad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKitchenLoad2.Click
        Dim CsvLine As String
        Dim SplitCsv() As String
        Dim KitchenRow As Integer = 0

        Dim reader As New System.IO.StreamReader("CsvFiles\KitchenData2.csv", System.Text.Encoding.GetEncoding("Shift-JIS"))
        For KitchenRow = 0 To 4
            CsvLine = reader.ReadLine
            If CsvLine = "" Then
                Exit For
            End If
            SplitCsv = CsvLine.Split(","c)

            Me.DataGridViewKitchenMovementProbability(0, KitchenRow).Value = SplitCsv(0)
            Me.DataGridViewKitchenMovementProbability(1, KitchenRow).Value = SplitCsv(1)
            Me.DataGridViewKitchenMovementProbability(2, KitchenRow).Value = SplitCsv(2)
            Me.DataGridViewKitchenMovementProbability(3, KitchenRow).Value = SplitCsv(3)
            Me.DataGridViewKitchenMovementProbability(4, KitchenRow).Value = SplitCsv(4)
            Me.DataGridViewKitchenMovementProbability(5, KitchenRow).Value = SplitCsv(5)
        Next

        reader.Close()

        Call DataGridViewKitchenMovementProbability_Cal(Nothing, Nothing) '台所状態遷移表数値再計算
    End Sub

    ''' <summary>
    ''' Same as slot 1 but reads KitchenData3.csv.
    ''' </summary>
    Private Sub ButtonKitchenLoad3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKitchenLoad3.Click
        Dim CsvLine As String
        Dim SplitCsv() As String
        Dim KitchenRow As Integer = 0

        Dim reader As New System.IO.StreamReader("CsvFiles\KitchenData3.csv", System.Text.Encoding.GetEncoding("Shift-JIS"))
        For KitchenRow = 0 To 4
            CsvLine = reader.ReadLine
            If CsvLine = "" Then
                Exit For
            End If
            SplitCsv = CsvLine.Split(","c)

            Me.DataGridViewKitchenMovementProbability(0, KitchenRow).Value = SplitCsv(0)
            Me.DataGridViewKitchenMovementProbability(1, KitchenRow).Value = SplitCsv(1)
            Me.DataGridViewKitchenMovementProbability(2, KitchenRow).Value = SplitCsv(2)
            Me.DataGridViewKitchenMovementProbability(3, KitchenRow).Value = SplitCsv(3)
            Me.DataGridViewKitchenMovementProbability(4, KitchenRow).Value = SplitCsv(4)
            Me.DataGridViewKitchenMovementProbability(5, KitchenRow).Value = SplitCsv(5)
        Next

        reader.Close()

        Call DataGridViewKitchenMovementProbability_Cal(Nothing, Nothing) '台所状態遷移表数値再計算
    End Sub

    'セルロック対応・台所
    ''' <summary>
    ''' The combo editing control is reused across edits, so this handler is attached on every edit
    ''' start and must be removed in CellEndEdit to avoid stacking.
    ''' </summary>
    Private Sub DataGridView_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewKitchenMovementProbability.EditingControlShowing
        ' Only combo-box cells get the selection handler; other editing controls pass through
        ' unchanged.
        If TypeOf e.Control Is DataGridViewComboBoxEditingControl Then
            ' Kept in a form field so that CellEndEdit detaches the handler from this same control
            ' instance.
            DataGridViewComboBox = CType(e.Control, DataGridViewComboBoxEditingControl)
            AddHandler DataGridViewComboBox.SelectedIndexChanged, _
                New EventHandler(AddressOf DataGridViewComboBox_SelectedIndexChanged)
        End If
    End Sub
    Private Sub DataGridViewComboBox_SelectedIndexChanged(ByVal sender _
    As Object, ByVal e As System.EventArgs)
        ' Writes the chosen item into the first selected cell at once, without waiting for the
        ' edit to commit, so the recalculation below already sees the new value; this relies on
        ' the edited cell being SelectedCells(0).
        Me.DataGridViewKitchenMovementProbability.SelectedCells(0).Value = _
            Me.DataGridViewComboBox.SelectedItem
        Call DataGridViewKitchenMovementProbability_Cal(Nothing, Nothing) '台所状態遷移表数値再計算
    End Sub

    '以下セルロック対応・台所
    Private Sub DataGridViewKitchenMovementProbability_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewKitchenMovementProbability.CellEndEdit
        ' A new delegate to the same method on the same form is enough here, because VB's
        ' RemoveHandler matches delegates by target and method, not by instance.
        RemoveHandler DataGridViewComboBox.SelectedIndexChanged, _
            New EventHandler(AddressOf DataGridViewComboBox_SelectedIndexChanged)
    End Sub
    Private Sub DataGridViewKitchenMovementProbability_CellClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewKitchenMovementProbability.CellClick
        ' F4 drops down a combo editing control's list, so when the clicked cell is a combo cell
        ' in edit mode, a single click opens the choices.
        SendKeys.Send("{F4}")
    End Sub

#End Region

End Class
