' Backs the Otomo page of the form. The link labels show fixed help text. The calculate button
' turns the chosen level, type, affinity, character, quest level and checked skills into attack,
' defence, sharpness, HP, recovery times, damage, damage taken and guard rate. The save, load and
' delete handlers keep a list box in step with the lines of CsvFiles\OtomoData.csv, treating list
' position i as file line i. Loading writes a line's fields back into the input controls and then
' calls the calculation handler directly, so the results follow the loaded data; the file is read
' and written as Shift-JIS.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each help handler before the calculation only shows a fixed message box; none reads or
    ''' changes form state.
    ''' </summary>
    Private Sub LinkLabelUse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabelOtomoUse.Click
        MsgBox("■使い方" & vbCrLf & _
               "・各数値と項目を入力か選択して計算ボタンを押すと、オトモの能力とダメージが計算されます" & vbCrLf & _
               "・保存ボタンを押すと「基本情報・関連スキル・名前」が保存され、リストの最後に追加されていきます" & vbCrLf & _
               "・リストの中から選択すると、選択されたデータを自動で読み込むと同時に計算されます" & vbCrLf & _
               "・削除ボタンを押すと、リストで選択されているデータが消えます")
    End Sub
    Private Sub LinkLabelKitchenWord1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelKitchenWord1.LinkClicked
        MsgBox("■発動確率" & vbCrLf & _
               "・キッチンアイルーが得意料理を作ったとき、スキル自体を発動する確率" & vbCrLf & _
               "・LVと★数に依存しており、数値が大きいほど発動率が高く、最大で50％" & vbCrLf & _
               "・発動率とは異なるので注意")
    End Sub
    Private Sub LinkLabelKitchenWord2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabelKitchenWord2.Click
        MsgBox("■選択確率" & vbCrLf & _
               "・スキルの発動が確定した後、各アイルーの所有する3種類のスキルからどれが選択されるかの確率" & vbCrLf & _
               "・LVとスキルの組み合わせパターンに依存しており、実用的なスキルほど選択される確率が低くなる傾向にある" & vbCrLf & _
               "・発動そのものが確定しているため、3種類のスキルの選択確率を合計すると100％になる")
    End Sub
    Private Sub LinkLabelKitchenWord3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabelKitchenWord3.Click
        MsgBox("■発動率" & vbCrLf & _
               "・キッチンアイルーが得意料理を作ったとき、任意のスキルを発動する確率" & vbCrLf & _
               "・発動率＝発動確率×選択確率で表される" & vbCrLf & _
               "・全体での発動率とは、メンバーの誰か一人以上が任意のスキルを発動する確率")
    End Sub
    ''' <summary>
    ''' The category lists in this message are display text only; the calculation below does not
    ''' read them.
    ''' </summary>
    Private Sub LinkLabelKitchenWord4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabelKitchenWord4.Click
        MsgBox("■カテゴリー" & vbCrLf & _
               "・隠れている属性で、キッチンスキルの分類を表している" & vbCrLf & _
               "・カテゴリー1～5まであり、数値が大きいほど実用性が高いスキルが所属している" & vbCrLf & _
               "・別項のランダム型と密接に関連している" & vbCrLf & vbCrLf & _
               "■カテゴリー1" & vbCrLf & _
               "ネコの拳闘術、ネコのツタ登りの鉄人" & vbCrLf & _
               "ネコの交渉術、ネコの気球召喚術" & vbCrLf & _
               "ネコの蹴脚術、ネコのカリスマ" & vbCrLf & _
               "ネコの吹奏術、ネコの胆力" & vbCrLf & _
               "ネコの調理術、ネコの鈍器殴打" & vbCrLf & vbCrLf & _
               "■カテゴリー2" & vbCrLf & _
               "ネコの工事術、ネコのツタ登りの超人" & vbCrLf & _
               "ネコの食事術、ネコの運搬の鉄人" & vbCrLf & _
               "ネコの着地術、ネコの解体の鉄人" & vbCrLf & _
               "ネコの投擲術、ネコの起上がり術【小】" & vbCrLf & _
               "ネコの調合術【小】、ネコの体術【小】" & vbCrLf & _
               "ネコの防御術【小】、ネコの道具倹約術" & vbCrLf & vbCrLf & _
               "■カテゴリー3" & vbCrLf & _
               "ネコの医療術、ネコのゴリ押し術" & vbCrLf & _
               "ネコの火薬術、ネコのはじかれ上手" & vbCrLf & _
               "ネコの換算術、ネコの運搬の超人" & vbCrLf & _
               "ネコの射撃術、ネコの火事場力" & vbCrLf & _
               "ネコの逃走術、ネコの拾い物術" & vbCrLf & _
               "ネコの舞踏術、ネコの体術【大】" & vbCrLf & _
               "ネコの暴れ撃ち、ネコの調合術【大】" & vbCrLf & vbCrLf & _
               "■カテゴリー4" & vbCrLf & _
               "ネコの解体術【小】、ネコの秘境探索術" & vbCrLf & _
               "ネコの特殊攻撃術、ネコのおまけ術" & vbCrLf & _
               "ネコの防御術【大】、ネコの起上がり術【大】" & vbCrLf & _
               "招きネコの金運、ネコの弱いの来い！" & vbCrLf & _
               "招きネコの幸運、ネコのKO術" & vbCrLf & _
               "ネコの採取術" & vbCrLf & vbCrLf & _
               "■カテゴリー5" & vbCrLf & _
               "ネコの解体術【大】、招きネコの激運")
    End Sub
    Private Sub LinkLabelKitchenWord5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabelKitchenWord5.Click
        MsgBox("■ランダム型" & vbCrLf & _
               "・各アイルーが所有するキッチンスキルの組み合わせのパターンの一つ" & vbCrLf & _
               "・選択確率を決定する重要な要素で、各カテゴリー同士の組み合わせで確率が決まっている" & vbCrLf & _
               "・カテゴリー内であれば、スキルはランダムに選択されるためこう呼ばれる")
    End Sub
    Private Sub LinkLabelKitchenWord6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabelKitchenWord6.Click
        MsgBox("■固定型" & vbCrLf & _
               "・各アイルーが所有するキッチンスキルの組み合わせのパターンの一つ" & vbCrLf & _
               "・ランダム型とは確率が異なり、スキルの組合せと選択確率もあらかじめ決まっている" & vbCrLf & _
               "・スキルと選択確率が固定されいるためこう呼ばれる")
    End Sub

    ''' <summary>
    ''' Recomputes every result box from the current inputs in a fixed order: skill values, base
    ''' attack and defence, type bonus, sharpness from the final attack, HP and recovery, outgoing
    ''' damage, bombs, then damage taken. Later steps read values set by earlier ones, so moving a
    ''' block (such as sharpness before the type bonus) changes the results. It never reads sender
    ''' or e, which is why the loader can call it with Nothing.
    ''' </summary>
    Private Sub ButtonOtomoCalculation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOtomoCalculation.Click

        '職人タイプボーナス
        Dim AttackBonus As Integer
        Dim DefenceBonus As Integer
        '職人タイプボーナス

        'きりたた
        Dim OtomoKireaji As Decimal
        Dim KireajiElemental As Decimal
        'きりたた

        'ステータス用
        Dim intOtomoAttack As Integer
        Dim intOtomoDefence As Integer

        Dim OtomoHitpoint As Integer
        Dim OtomoHitpointEscape As Integer

        Dim OtomoAttackSkilNumber As Integer
        Dim OtomoDefenceSkilNumber As Integer

        Dim RecoveryTime As Integer
        Dim RecoveryFullTime As Integer

        'ステータス用

        'ダメージ用

        Dim PhysicalDamage As Decimal
        Dim intPhysicalDamage As Integer
        Dim PhysicalCriticalDamage As Decimal
        Dim intPhysicalCriticalDamage As Integer
        Dim SmallBombDamage As Integer
        Dim BigBombDamage As Integer

        Dim ElementalDamage As Decimal
        Dim intElementalDamage As Integer
        Dim ElementalDamageNumber As Integer

        Dim TotalDamage As Integer

        'ダメージ用

        '被ダメージ計算
        Dim ReceivingDamage As Integer

        Dim GuardRate As Decimal

        '被ダメージ計算

        Dim OtomoSkillValue() As Decimal

        '計算用辞書

        Dim DictionariesAttackFormation() As Integer = {10, 13, 16, 19, 22, 26, 30, 34, 38, 43, 48, 53, 58, 63, 68, 74, 80, 86, 93, 100}
        ' The attack, defence and HP tables are indexed by level minus one, so the level control
        ' has to stay within 1 to 20, the length of each table.
        Dim DictionariesDefenceFormation() As Integer = {10, 14, 18, 23, 28, 33, 39, 45, 52, 59, 67, 75, 84, 93, 103, 113, 124, 135, 147, 160}
        Dim DictionariesHitpoint() As Integer = {100, 100, 100, 101, 102, 103, 104, 105, 106, 107, 109, 111, 113, 115, 117, 119, 121, 124, 127, 130}
        ' Indexed by the affinity combo: index 0 adds 20 to both attack and defence, index 1 adds
        ' nothing.
        Dim DictionariesNatsukiBonus() As Integer = {20, 0}

        '各値
        Dim EscapeCoefficient() As Decimal = {0.5, 0.5, 0.05, 0.5, 0.5, 0.5, 0.5, 0.5, 0.5, 0.5, 0.5, 0.5, 0.7, 0.85, 0.05, 0.2}
        ' Picked by the sharpness colour. It multiplies physical damage.
        Dim KireajiPhysicalCoefficient() As Decimal = {1.25, 1.125, 1}
        Dim KireajiElementalCoefficient() As Decimal = {1.0625, 1, 0.75}
        ' DefenceRate, DamageRate and TimeRate all take the quest-level combo index, so the three
        ' must keep the same eight entries in the same order.
        Dim DefenceRate() As Decimal = {1.3, 2.4, 1.3, 1.9, 2.9, 3.7, 3.7, 3.7}
        Dim DamageRate() As Decimal = {1, 0.8, 1, 0.95, 0.75, 0.7, 0.7, 0.7}
        Dim TimeRate() As Decimal = {1, 1, 1, 1, 1, 0.6, 0.55, 0.5}
        'きれあじ時のスキル
        Dim OtomoSkilArray(1, 13) As Decimal
        'オトモスキル
        OtomoSkilArray(0, 0) = 0
        ' Row 0 holds each skill's value when unchecked and row 1 its value when checked;
        ' unchecked values are 0 for skills that are added and 1 for skills that multiply, so an
        ' unchecked skill leaves sums and products unchanged.
        OtomoSkilArray(0, 1) = 0
        OtomoSkilArray(0, 2) = 1
        OtomoSkilArray(0, 3) = 0
        OtomoSkilArray(0, 4) = 0
        OtomoSkilArray(0, 5) = 0
        OtomoSkilArray(0, 6) = 0
        OtomoSkilArray(0, 7) = 1
        OtomoSkilArray(0, 8) = 1
        OtomoSkilArray(0, 9) = 1
        OtomoSkilArray(0, 10) = 1
        OtomoSkilArray(0, 11) = 0
        OtomoSkilArray(0, 12) = 0
        OtomoSkilArray(0, 13) = 0


        ' Column k matches position k in the skill checklist, so the checklist order must follow
        ' these columns and it can hold no more than these 14.
        OtomoSkilArray(1, 0) = 280
        OtomoSkilArray(1, 1) = 330
        OtomoSkilArray(1, 2) = 1.125
        OtomoSkilArray(1, 3) = 20
        OtomoSkilArray(1, 4) = 30
        OtomoSkilArray(1, 5) = 30
        OtomoSkilArray(1, 6) = 50
        OtomoSkilArray(1, 7) = 1.2
        OtomoSkilArray(1, 8) = 0.75
        OtomoSkilArray(1, 9) = 1.5
        OtomoSkilArray(1, 10) = 1.5
        OtomoSkilArray(1, 11) = 40
        OtomoSkilArray(1, 12) = 60
        OtomoSkilArray(1, 13) = 0.2

        'きりたた
        ReDim OtomoSkillValue(CheckedListBoxOtomoSkills.Items.Count - 1)

        'きりたた

        For A = 0 To (CheckedListBoxOtomoSkills.Items.Count - 1)

            ' Fills OtomoSkillValue with one effective value per checklist entry, so later
            ' formulas use a skill by index without checking its box again.
            If CheckedListBoxOtomoSkills.GetItemChecked(A) = True Then

                OtomoSkillValue(A) = OtomoSkilArray(1, A)

            Else

                OtomoSkillValue(A) = OtomoSkilArray(0, A)

            End If

        Next

        '序盤のやつ

        OtomoAttackSkilNumber = DictionariesAttackFormation(NumericUpDownOtomoLV.Value - 1) + DictionariesNatsukiBonus(ComboBoxOtomoNatsuki.SelectedIndex) + OtomoSkillValue(3) + OtomoSkillValue(5) + OtomoSkillValue(6) + OtomoSkillValue(11)
        ' Base attack is the level table plus affinity plus skills 3, 5, 6 and 11; base defence is
        ' the level table plus affinity plus skills 4, 6 and 12, so skill 6 raises both. Example:
        ' level 10, affinity index 0, no skills gives attack 43 + 20 = 63 and defence 59 + 20 =
        ' 79.
        OtomoDefenceSkilNumber = DictionariesDefenceFormation(NumericUpDownOtomoLV.Value - 1) + DictionariesNatsukiBonus(ComboBoxOtomoNatsuki.SelectedIndex) + OtomoSkillValue(4) + OtomoSkillValue(6) + OtomoSkillValue(12)

        '職人タイプボーナスやつ

        If ComboBoxOtomoType.SelectedIndex = 0 Then
            '汎用型こうげき
            AttackBonus = 200
            ' Each type splits a 200-point bonus between attack and defence; an index matching no
            ' branch, such as no selection, leaves both at 0.
            DefenceBonus = 0
        ElseIf ComboBoxOtomoType.SelectedIndex = 1 Then
            '汎用型こうげき
            AttackBonus = 0
            DefenceBonus = 200
        ElseIf ComboBoxOtomoType.SelectedIndex = 2 AndAlso OtomoAttackSkilNumber + 200 < 301 Then
            'イースキル型えんちょり
            AttackBonus = 200
            DefenceBonus = 0
        ElseIf ComboBoxOtomoType.SelectedIndex = 2 AndAlso OtomoAttackSkilNumber + 200 >= 301 Then
            'イースキル型えんちょり
            AttackBonus = 301 - OtomoAttackSkilNumber
            ' Type 2 stops attack at exactly 301, the blue sharpness threshold below, and moves
            ' the rest to defence. Example: base attack 150 gives AttackBonus 151 and DefenceBonus
            ' 49, so attack becomes 301.
            DefenceBonus = 200 - AttackBonus
        ElseIf ComboBoxOtomoType.SelectedIndex = 3 AndAlso OtomoAttackSkilNumber <= 151 Then
            'イースキル型しまった
            AttackBonus = 151 - OtomoAttackSkilNumber
            ' Type 3 lifts attack to exactly 151, the green threshold, and gives the rest to
            ' defence. Example: base 63 gives AttackBonus 88 and DefenceBonus 112.
            DefenceBonus = 200 - AttackBonus
        ElseIf ComboBoxOtomoType.SelectedIndex = 3 AndAlso OtomoAttackSkilNumber > 151 Then
            'イースキル型しまった
            AttackBonus = 0
            ' A base attack above 151 already reaches green, so the whole 200 goes to defence.
            DefenceBonus = 200
        End If


        intOtomoAttack = OtomoAttackSkilNumber + AttackBonus
        intOtomoDefence = OtomoDefenceSkilNumber + DefenceBonus

        TextBoxOtomoAttackValue.Text = intOtomoAttack
        TextBoxOtomoDefenceValue.Text = intOtomoDefence

        '序盤のやつ終わり

        'きりたた

        If intOtomoAttack >= 301 Then
            'きけど
            TextBoxOtomoKireaji.Text = "青"
            ' Sharpness comes from the final attack: 301 and up is blue, 151 to 300 green, below
            ' 151 yellow, and each band takes index 0, 1 or 2 of both sharpness tables.
            TextBoxOtomoKireaji.BackColor = Color.LightSkyBlue
            OtomoKireaji = KireajiPhysicalCoefficient(0)
            KireajiElemental = KireajiElementalCoefficient(0)
        ElseIf 151 <= intOtomoAttack AndAlso intOtomoAttack < 301 Then
            'なまは
            TextBoxOtomoKireaji.Text = "緑"
            TextBoxOtomoKireaji.BackColor = Color.LightGreen
            OtomoKireaji = KireajiPhysicalCoefficient(1)
            KireajiElemental = KireajiElementalCoefficient(1)
        ElseIf intOtomoAttack < 151 Then
            '弱攻撃
            TextBoxOtomoKireaji.Text = "黄"
            TextBoxOtomoKireaji.BackColor = Color.Yellow
            OtomoKireaji = KireajiPhysicalCoefficient(2)
            KireajiElemental = KireajiElementalCoefficient(2)
        End If
        'きりたた

        'HP

        OtomoHitpoint = CInt(DictionariesHitpoint(NumericUpDownOtomoLV.Value - 1) * OtomoSkillValue(7) * OtomoSkillValue(8))
        TextBoxOtomoHitpoint.Text = OtomoHitpoint

        ' The character combo picks the share of HP at which escape happens, and Fix truncates.
        ' Example: 156 HP at coefficient 0.5 gives 78, shown as 78/156.
        OtomoHitpointEscape = Fix(OtomoHitpoint * EscapeCoefficient(ComboBoxOtomoCharacter.SelectedIndex))
        TextBoxOtomoHitpointEscape.Text = OtomoHitpointEscape & "/" & OtomoHitpoint

        ' Seconds to climb from the escape value back to full at 3 HP per second, divided by skill
        ' 9 (1.5 when checked). Example: (156 - 78) / 3 = 26 seconds, or 17 with skill 9.
        RecoveryTime = CInt(Fix((OtomoHitpoint - OtomoHitpointEscape) / 3 / OtomoSkillValue(9)))
        TextBoxOtomoRecoveryTime.Text = RecoveryTime & "秒"

        ' Full recovery divides the whole HP by 1.5 instead. Example: 156 / 1.5 = 104 seconds, or
        ' 69 with skill 9.
        RecoveryFullTime = CInt(Fix(OtomoHitpoint / 1.5 / OtomoSkillValue(9)))
        TextBoxOtomoRecoveryFullTime.Text = RecoveryFullTime & "秒"

        'HP

        'ダメージ計算

        PhysicalDamage = Fix(10 * OtomoKireaji * NumericUpDownOtomoPhysicalDamageRate.Value / 100 * intOtomoAttack / 100) * DamageRate(ComboBoxOtomoQuestLV.SelectedIndex)
        '物理ダメージ

        intPhysicalDamage = Fix(PhysicalDamage)
        '物理会心
        PhysicalCriticalDamage = Fix(12.5 * OtomoKireaji * NumericUpDownOtomoPhysicalDamageRate.Value / 100 * intOtomoAttack / 100) * DamageRate(ComboBoxOtomoQuestLV.SelectedIndex)
        intPhysicalCriticalDamage = Fix(PhysicalCriticalDamage)

        ' Takes the larger of skills 0 and 1, so 330 wins when both are checked; only when both
        ' are unchecked are they equal, and the else branch gives 0.
        If OtomoSkillValue(0) > OtomoSkillValue(1) Then
            ElementalDamageNumber = CInt(OtomoSkillValue(0))
        ElseIf OtomoSkillValue(0) < OtomoSkillValue(1) Then
            ElementalDamageNumber = CInt(OtomoSkillValue(1))
        Else
            ElementalDamageNumber = 0
        End If
        '属性ダメージ

        ElementalDamage = Fix((ElementalDamageNumber / 10) * KireajiElemental * OtomoSkillValue(2) * NumericUpDownOtomoElementalDamageRate.Value / 100) * DamageRate(ComboBoxOtomoQuestLV.SelectedIndex)
        intElementalDamage = Fix(ElementalDamage)

        ' The total adds the unrounded PhysicalDamage and ElementalDamage before truncating, so it
        ' can exceed the sum of the shown parts. Example: at quest index 1 (0.8) both 37s become
        ' 29.6; the parts show 29 and 29 but the total is Fix(59.2) = 59.
        TotalDamage = CInt(Fix(PhysicalDamage + ElementalDamage))
        TextBoxOtomoTotalDamage.Text = TotalDamage
        TextBoxOtomoPhysicalDamage.Text = intPhysicalDamage
        TextBoxOtomoCriticalDamage.Text = intPhysicalCriticalDamage
        TextBoxOtomoElementalDamage.Text = intElementalDamage

        '爆弾
        SmallBombDamage = Fix(12 * OtomoSkillValue(10) * DamageRate(ComboBoxOtomoQuestLV.SelectedIndex))
        ' Bomb damage ignores attack and sharpness: fixed bases of 12 and 40 times skill 10 and
        ' DamageRate, truncated. Example: skill 10 checked at quest index 0 gives 18 and 60.
        BigBombDamage = Fix(40 * OtomoSkillValue(10) * DamageRate(ComboBoxOtomoQuestLV.SelectedIndex))
        TextBoxOtomoSmallBombDamage.Text = SmallBombDamage
        TextBoxOtomoBigBombDamage.Text = BigBombDamage


        '被ダメージ計算

        ReceivingDamage = Fix(NumericUpDownOtomoMonsterAction.Value * (1 - ((intOtomoDefence / 2) / (80 + (intOtomoDefence / 2)))) * DefenceRate(ComboBoxOtomoQuestLV.SelectedIndex) * TimeRate(ComboBoxOtomoQuestLV.SelectedIndex))
        TextBoxOtomoReceivingDamage.Text = ReceivingDamage

        ' Ten percent plus one point per level plus skill 13's 0.2. Example: level 20 with skill
        ' 13 checked gives (0.1 + 0.2 + 0.2) * 100 = 50%.
        GuardRate = CDec((0.1 + (NumericUpDownOtomoLV.Value / 100) + OtomoSkillValue(13)) * 100)
        TextBoxOtomoGuardRate.Text = GuardRate & "％"

    End Sub


    ''' <summary>
    ''' Appends the current inputs as one CSV line and adds the matching entry at the end of the
    ''' list, keeping list index i matched to file line i.
    ''' </summary>
    Private Sub ButtonOtomoSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOtomoSave.Click

        Dim i As Integer

        Dim SaveData As New ArrayList
        Dim SaveDataCheck As New ArrayList

        Dim SaveLabel As String

        ' The label is stored as field 1 and shown after the name, so the delete handler can
        ' rebuild the same list text from fields 0 and 1.
        SaveLabel = " ( LV" & NumericUpDownOtomoLV.Value & " / " & ComboBoxOtomoCharacter.SelectedItem & " )"
        ListBoxOtomoLoad.Items.Add(ComboBoxOtomoName.SelectedItem & SaveLabel)

        SaveData.Clear()
        ' Field order is 0 name, 1 label, 2 type index, 3 level, 4 affinity index, 5 character
        ' index, then one 0/1 flag per checklist entry; the loader reads by these positions, and
        ' its OtomoLoadDataTextBoxCount offset has to equal the six fields before the flags.
        SaveData.Add(ComboBoxOtomoName.SelectedItem)
        SaveData.Add(SaveLabel)
        SaveData.Add(ComboBoxOtomoType.SelectedIndex)
        SaveData.Add(NumericUpDownOtomoLV.Value)
        SaveData.Add(ComboBoxOtomoNatsuki.SelectedIndex)
        SaveData.Add(ComboBoxOtomoCharacter.SelectedIndex)
        SaveDataCheck.Clear()

        'スキル用
        For i = 0 To CheckedListBoxOtomoSkills.Items.Count - 1

            If CheckedListBoxOtomoSkills.GetItemChecked(i) = True Then

                SaveDataCheck.Add(1)

            Else
                SaveDataCheck.Add(0)
            End If
        Next

        ' True appends to the existing file instead of replacing it.
        Dim StreamWriterList As New StreamWriter("CsvFiles\OtomoData.csv", True, System.Text.Encoding.GetEncoding("Shift-JIS"))

        ' The first field is written bare and the rest with a leading comma, so the line has no
        ' trailing comma; values are joined unquoted and the loader splits on every comma.
        StreamWriterList.Write(SaveData(0))


        For i = 1 To SaveData.Count - 1

            StreamWriterList.Write("," & SaveData(i))

        Next

        For i = 0 To SaveDataCheck.Count - 1

            StreamWriterList.Write("," & SaveDataCheck(i))

        Next

        ' WriteLine("") ends the record, and Close flushes it to disk before any later read.
        StreamWriterList.WriteLine("")
        StreamWriterList.Close()

    End Sub

    '一覧からオトモをロード
    Private Sub ListBoxOtomoLoad_SelectedIndexChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles ListBoxOtomoLoad.SelectedIndexChanged

        ' Clearing the list after a delete leaves nothing selected, and no line to load.
        If ListBoxOtomoLoad.SelectedIndex = -1 Then Exit Sub

        ButtonOtomoDelete.Enabled = True

        Dim i As Integer
        Dim OtomoLoadDataTemp As String

        ' The file is read from the start each time, so reaching entry n means reading n + 1
        ' lines.
        Dim StreamReaderLoad As New StreamReader("CsvFiles\OtomoData.csv", System.Text.Encoding.GetEncoding("Shift-JIS")) 'FileOpen
        Dim OtomoLoadDataArraysTemp() As String
        ReDim OtomoLoadDataArraysTemp(OtomoLoadDataCount - 1)

        OtomoLoadDataTemp = 0
        i = 0

        ' All three branches read SelectedIndex + 1 lines and keep the last. Example: index 3 runs
        ' the loop for i = 0 to 3, four reads, and keeps the fourth line.
        If ListBoxOtomoLoad.SelectedIndex = 0 Then

            OtomoLoadDataTemp = StreamReaderLoad.ReadLine

            'csv処理
            OtomoLoadDataArraysTemp = OtomoLoadDataTemp.Split(",")

        ElseIf ListBoxOtomoLoad.SelectedIndex = 1 Then

            OtomoLoadDataTemp = StreamReaderLoad.ReadLine
            OtomoLoadDataTemp = StreamReaderLoad.ReadLine

            'csv処理
            OtomoLoadDataArraysTemp = OtomoLoadDataTemp.Split(",")


        ElseIf ListBoxOtomoLoad.SelectedIndex >= 2 Then

            For i = 0 To ListBoxOtomoLoad.SelectedIndex

                OtomoLoadDataTemp = StreamReaderLoad.ReadLine

            Next
            'csv処理
            OtomoLoadDataArraysTemp = OtomoLoadDataTemp.Split(",")

        End If

        StreamReaderLoad.Close()

        ' Setting SelectedItem to the saved string selects the name only when an equal item is in
        ' the combo; the numeric fields are converted from text on assignment.
        ComboBoxOtomoName.SelectedItem = OtomoLoadDataArraysTemp(0)
        ComboBoxOtomoType.SelectedIndex = OtomoLoadDataArraysTemp(2)
        NumericUpDownOtomoLV.Value = OtomoLoadDataArraysTemp(3)
        ComboBoxOtomoNatsuki.SelectedIndex = OtomoLoadDataArraysTemp(4)
        ComboBoxOtomoCharacter.SelectedIndex = OtomoLoadDataArraysTemp(5)

        ' Fields from OtomoLoadDataTextBoxCount onward are skill flags, and subtracting that
        ' offset gives the checklist position; only a field equal to 1 checks a box, anything else
        ' clears it.
        For i = OtomoLoadDataTextBoxCount To OtomoLoadDataArraysTemp.Length - 1

            If OtomoLoadDataArraysTemp(i) = 1 Then
                CheckedListBoxOtomoSkills.SetItemChecked(i - OtomoLoadDataTextBoxCount, True)
            Else
                CheckedListBoxOtomoSkills.SetItemChecked(i - OtomoLoadDataTextBoxCount, False)
            End If

        Next

        ' Recalculates so the result boxes match the loaded inputs.
        ButtonOtomoCalculation_Click(Nothing, Nothing)

    End Sub

    '一覧からオトモを削除
    Private Sub ButtonOtomoDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOtomoDelete.Click

        ' Stays disabled until the next selection, since nothing is selected after the list is
        ' rebuilt.
        ButtonOtomoDelete.Enabled = False

        Dim i As Integer

        Dim StreamReaderRead As New StreamReader("CsvFiles\OtomoData.csv", System.Text.Encoding.GetEncoding("Shift-JIS")) 'File読み込み
        Dim OtomoDataTemp As String
        Dim OtomoDataArrays As String()
        ' One slot per list entry, while the loop stores one slot per file line and reads at least
        ' once, so the file must not hold more lines than the list has entries.
        ReDim OtomoDataArrays(ListBoxOtomoLoad.Items.Count - 1)

        i = 0

        Do

            OtomoDataArrays(i) = StreamReaderRead.ReadLine
            i = i + 1

        Loop While Not StreamReaderRead.EndOfStream

        StreamReaderRead.Close()

        ' False truncates the file; every line except the selected index is written back, shifting
        ' later lines up by one, which the rebuilt list mirrors.
        Dim StreamWriterLoad As New StreamWriter("CsvFiles\OtomoData.csv", False, System.Text.Encoding.GetEncoding("Shift-JIS"))

        For i = 0 To OtomoDataArrays.Count - 1

            If i = ListBoxOtomoLoad.SelectedIndex Then
            Else
                StreamWriterLoad.WriteLine(OtomoDataArrays(i))
            End If
        Next

        StreamWriterLoad.Close()

        ' Clearing fires SelectedIndexChanged with -1, which the loader ignores; the list is then
        ' rebuilt from the file so its indexes match the new line numbers.
        ListBoxOtomoLoad.Items.Clear()

        Dim StreamReaderDelete As New StreamReader("CsvFiles\OtomoData.csv", System.Text.Encoding.GetEncoding("Shift-JIS")) 'FileOpen

        Do

            OtomoDataTemp = StreamReaderDelete.ReadLine

            ' Stops at the first empty line. After deleting the only entry the file is empty,
            ' ReadLine returns Nothing, and VB compares Nothing equal to "", so nothing is added.
            If OtomoDataTemp = "" Then
                Exit Do
            End If

            'csv処理
            OtomoDataArrays = OtomoDataTemp.Split(",")

            ' Name plus stored label reproduces the text the save handler added.
            ListBoxOtomoLoad.Items.Add(OtomoDataArrays(0) & OtomoDataArrays(1))

        Loop While Not StreamReaderDelete.EndOfStream

        StreamReaderDelete.Close()


    End Sub

End Class
