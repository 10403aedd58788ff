''' <summary>The start and the キッチン tab: meal tables, skill tables and the activation grid.</summary>
Public Class KitchenTests

    Private Shared Function SlotOne() As Tuple(Of String, String())
        Return FormDriver.Csv("KitchenData1.csv", FormDriver.KitchenRows)
    End Function

    <Fact>
    Public Sub StartShowsTheTabsTheHistoryAndSlotOne()
        Using app As New FormDriver(SlotOne())
            Dim tabs = app.Find(Of TabControl)("TabAll")
            Assert.Equal({"キッチン", "オトモ", "更新履歴"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text))
            Assert.Equal(0, tabs.SelectedIndex)

            Dim history = app.Items("ListBoxUpdate")
            Assert.Equal(8, history.Length)
            Assert.Equal("2009/02/24＿Ver0.1を公開", history.First())
            Assert.StartsWith("2009/07/17＿Ver1.4を公開＿", history.Last())

            Assert.Equal("アーサー LV9 ★×6 招きネコの激運 招きネコの幸運 ネコの吹奏術 固定型 25% 30% 45%", app.GridRow(app.Grid, 0))
        End Using
    End Sub

    <Fact>
    Public Sub MealEffectFollowsTheCountAndThePair()
        Using app As New FormDriver()
            Dim count = app.Find(Of NumericUpDown)("NumericUpDownKitchenAmount")
            Dim pair = app.Find(Of ComboBox)("ComboBoxKitchenIngredientPair")
            Dim meal = Function() {app.Text("TextBoxKitchenDietaryEffect"), app.Text("TextBoxKitchenStarNumber"), app.Text("TextBoxKitchenMovementRate")}
            Assert.Equal({"体力+30", "★★★", "36%"}, meal())

            count.Value = 3
            Assert.Equal({"体力+20", "★★★", "36%"}, meal())

            pair.SelectedItem = "肉×果実"
            Assert.Equal({"攻撃力UP【大】", "★★★", "36%"}, meal())

            pair.SelectedItem = "果実×酒"
            Assert.Equal({"攻撃力UP【小】", "★★★★★★", "50%"}, meal())
        End Using
    End Sub

    <Fact>
    Public Sub ReverseLookupListsTheRecipesOfAnEffect()
        Using app As New FormDriver()
            Dim effect = app.Find(Of ComboBox)("ComboBoxKitchenDietaryEffect")
            Dim table = app.Find(Of DataGridView)("DataGridViewKitchenIngredientPair")
            effect.SelectedItem = "体力-50"
            effect.SelectedItem = "体力+50"

            Assert.Equal({"猫", "食材", "追加効果", "★数"}, table.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
            Assert.Equal(2, CType(table.DataSource, DataTable).Rows.Count)
            Assert.Equal("5匹 果実×乳製品 龍耐性+5 ★★★", app.GridRow(table, 0))
            Assert.Equal("5匹 乳製品×酒 スタミナ+50 ★★★", app.GridRow(table, 1))
        End Using
    End Sub

    <Fact>
    Public Sub SkillCombinationsAreSortedByTheMatchingSlotWhichIsPink()
        Using app As New FormDriver()
            Dim skill = app.Find(Of ComboBox)("ComboBoxKitchenSkill")
            Dim table = app.Find(Of DataGridView)("DataGridViewKitchenSkillPair")
            skill.SelectedItem = "ネコの医療術"
            skill.SelectedItem = "ネコの暴れ撃ち"

            Assert.Equal("55% 招きネコの激運 ネコの暴れ撃ち ネコの投擲術 15% 55% 30%", app.GridRow(table, 0))
            Assert.Equal({Color.Empty, Color.LightPink, Color.Empty, Color.Empty, Color.LightPink, Color.Empty},
                         {1, 2, 3, 4, 5, 6}.Select(Function(c) table(c, 0).Style.BackColor))
            Dim rows = Enumerable.Range(0, table.RowCount).Where(Function(r) Not table.Rows(r).IsNewRow).Select(Function(r) app.GridRow(table, r)).ToArray()
            Assert.Contains(rows, Function(r) r.Contains("カテゴリー3"))
            Assert.All(rows, Sub(r) Assert.True(r.Contains("ネコの暴れ撃ち") OrElse r.Contains("カテゴリー3")))
            Dim rates = rows.Select(Function(r) CInt(r.Split("%"c)(0))).ToArray()
            Assert.Equal(rates.OrderByDescending(Function(r) r), rates)
        End Using
    End Sub

    <Fact>
    Public Sub ActivationGridRecalculatesOnEachEdit()
        Using app As New FormDriver(SlotOne())
            Dim shares = Function(row As Integer) String.Join(" ", {6, 7, 8, 9}.Select(Function(c) app.Grid(c, row).Value))
            Assert.Equal({"固定型 25% 30% 45%", "固定型 15% 40% 45%", "固定型 35% 40% 25%", "固定型 40% 35% 25%", "333型 30% 35% 35%"},
                         Enumerable.Range(0, 5).Select(shares))
            Dim overall = app.Items("CheckedListBoxKitchenMovementProbability")
            Assert.Equal(15, overall.Length)
            Assert.Equal("10％｜ネコの体術【大】", overall.First())
            Assert.Equal("7％｜ネコの解体術【大】", overall.Last())

            app.EditCell(3, 4, "ネコの解体術【大】")

            Assert.Equal("533型 25% 35% 40%", shares(4))
            Assert.Contains("15％｜ネコの解体術【大】", app.Items("CheckedListBoxKitchenMovementProbability"))
        End Using
    End Sub

    <Fact>
    Public Sub BlankRowsShowNoTypeAndAddNoChance()
        Dim rowZeroOnly = {FormDriver.KitchenRows(0), ",,,,,", ",,,,,", ",,,,,", ",,,,,"}
        Using app As New FormDriver(SlotOne(), FormDriver.Csv("KitchenData2.csv", rowZeroOnly))
            app.Click("ButtonKitchenLoad2")

            Assert.Equal("", app.GridRow(app.Grid, 1).Trim())
            Assert.Contains("0％｜", app.Items("CheckedListBoxKitchenMovementProbability"))
        End Using
    End Sub

    <Fact>
    Public Sub TwoCheckedSkillsShowTheChanceThatEitherActivates()
        Using app As New FormDriver(SlotOne())
            app.ClickItem("CheckedListBoxKitchenMovementProbability", "10％｜ネコの体術【大】")
            app.ClickItem("CheckedListBoxKitchenMovementProbability", "10％｜ネコの火事場力")

            Assert.Equal("19.4％", app.Text("TextBoxKitchenMovementProbabilityChecked"))
        End Using
    End Sub

    <Fact>
    Public Sub OneOrThreeCheckedSkillsClearTheChance()
        Using app As New FormDriver(SlotOne())
            app.ClickItem("CheckedListBoxKitchenMovementProbability", "10％｜ネコの体術【大】")
            Assert.Equal("", app.Text("TextBoxKitchenMovementProbabilityChecked"))

            app.ClickItem("CheckedListBoxKitchenMovementProbability", "10％｜ネコの火事場力")
            app.ClickItem("CheckedListBoxKitchenMovementProbability", "11％｜ネコの医療術")
            Assert.Equal("", app.Text("TextBoxKitchenMovementProbabilityChecked"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveToASlotWritesTheFiveRowsWhenConfirmed()
        Using app As New FormDriver(SlotOne())
            Assert.Equal("「No.2」へ保存しますか？", app.Answer("Yes", Sub() app.Click("ButtonKitchenSave2")))

            Assert.Equal(FormDriver.KitchenRows, app.ReadCsv("KitchenData2.csv"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveToASlotAnsweredNoWritesNothing()
        Using app As New FormDriver(SlotOne())
            Assert.Equal("「No.3」へ保存しますか？", app.Answer("No", Sub() app.Click("ButtonKitchenSave3")))

            Assert.Empty(app.ReadCsv("KitchenData3.csv"))
        End Using
    End Sub

    <Fact>
    Public Sub LoadFromASlotFillsTheGridAndRecalculates()
        Using app As New FormDriver(FormDriver.Csv("KitchenData3.csv", FormDriver.KitchenRows))
            app.Click("ButtonKitchenLoad3")

            Assert.Equal("ウドン LV7 ★×4 ネコの体術【大】 ネコの調合術【大】 ネコの医療術 333型 30% 35% 35%", app.GridRow(app.Grid, 4))
            Assert.Equal(15, app.Items("CheckedListBoxKitchenMovementProbability").Length)
        End Using
    End Sub

    <Fact>
    Public Sub LoadFromAnEmptySlotLeavesTheRows()
        Using app As New FormDriver(SlotOne())
            app.Click("ButtonKitchenLoad2")

            Assert.Equal(FormDriver.KitchenRows(4).Replace(",", " ") & " 333型 30% 35% 35%", app.GridRow(app.Grid, 4))
        End Using
    End Sub
End Class
