Option Strict On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds both tables on every call and reads the current amount and pair each time, so
    ''' either control triggers a full refresh. Until a pair is selected it does nothing.
    ''' </summary>
    Private Sub ComboBoxKitchenPair_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxKitchenIngredientPair.SelectedIndexChanged, NumericUpDownKitchenAmount.ValueChanged
        ' Both the pair list and the amount control call this handler. If the amount changes
        ' before any pair is chosen, both tables would be indexed at column −1 and throw
        ' IndexOutOfRangeException.
        If ComboBoxKitchenIngredientPair.SelectedIndex = -1 Then Exit Sub
        '配列宣言
        Dim dieteffect(4, 26) As String
        ' One rating per pair, in the same column order as the effect table. It does not depend on
        ' the amount, so the star count and movement rate stay the same when only the amount
        ' changes.
        Dim Starnum(26) As String

        '食事効果
        dieteffect(0, 0) = "体力+10"
        ' Row 0 is used for amount 1, because the row index is the amount minus 1. With five rows,
        ' the amount must stay between 1 and 5 or the lookup below throws. Convert.ToInt32 on a
        ' Decimal rounds to the nearest whole number, ties to even, so a fractional amount such as
        ' 2.5 gives 1.5, which rounds to row 2.
        dieteffect(0, 1) = "スタミナ+25"
        dieteffect(0, 2) = "スタミナ-25"
        dieteffect(0, 3) = "体力+10"
        dieteffect(0, 4) = "なし"
        dieteffect(0, 5) = "なし"
        dieteffect(0, 6) = "攻撃力UP【小】"
        dieteffect(0, 7) = "防御力+10"
        dieteffect(0, 8) = "スタミナ+25"
        dieteffect(0, 9) = "スタミナ-25"
        dieteffect(0, 10) = "体力+20"
        dieteffect(0, 11) = "なし"
        dieteffect(0, 12) = "なし"
        dieteffect(0, 13) = "攻撃力UP【小】"
        dieteffect(0, 14) = "体力+10"
        dieteffect(0, 15) = "体力-10"
        dieteffect(0, 16) = "なし"
        dieteffect(0, 17) = "防御力+10"
        dieteffect(0, 18) = "スタミナ+25"
        dieteffect(0, 19) = "氷耐性+3"
        dieteffect(0, 20) = "なし"
        dieteffect(0, 21) = "スタミナ-25"
        dieteffect(0, 22) = "なし"
        dieteffect(0, 23) = "スタミナ+25"
        dieteffect(0, 24) = "体力-10"
        dieteffect(0, 25) = "なし"
        ' Column 26 is the last column. The pair list may therefore offer at most 27 entries, in
        ' the same order as these columns and the ratings.
        dieteffect(0, 26) = "体力-10"

        ' Row 1 is used for amount 2. The text is copied to the box as written, so an entry with
        ' two effects joined by "・" shows both on one line.
        dieteffect(1, 0) = "体力+20"
        dieteffect(1, 1) = "スタミナ-25"
        dieteffect(1, 2) = "なし"
        dieteffect(1, 3) = "防御力+15"
        dieteffect(1, 4) = "火耐性+3"
        dieteffect(1, 5) = "体力-20"
        dieteffect(1, 6) = "体力+10"
        dieteffect(1, 7) = "防御力+10"
        dieteffect(1, 8) = "なし"
        dieteffect(1, 9) = "攻撃力UP【小】"
        dieteffect(1, 10) = "防御力+10・体力+10"
        dieteffect(1, 11) = "体力-10・スタミナ-25"
        dieteffect(1, 12) = "スタミナ+25"
        dieteffect(1, 13) = "攻撃力UP【小】"
        dieteffect(1, 14) = "体力+10"
        dieteffect(1, 15) = "なし"
        dieteffect(1, 16) = "スタミナ-25"
        dieteffect(1, 17) = "スタミナ+25"
        dieteffect(1, 18) = "スタミナ+25"
        dieteffect(1, 19) = "なし"
        dieteffect(1, 20) = "なし"
        dieteffect(1, 21) = "体力+10・雷耐性+3"
        dieteffect(1, 22) = "体力-10"
        dieteffect(1, 23) = "水耐性+3"
        dieteffect(1, 24) = "なし"
        dieteffect(1, 25) = "スタミナ+25・攻撃力UP【小】"
        dieteffect(1, 26) = "氷耐性+3"

        ' Row 2 is used for amount 3.
        dieteffect(2, 0) = "体力+20"
        dieteffect(2, 1) = "体力+10・攻撃力UP【小】"
        dieteffect(2, 2) = "雷耐性+3"
        dieteffect(2, 3) = "なし"
        ' Amount 3 with pair index 4 lands here: row 3 - 1 = 2, column 4.
        dieteffect(2, 4) = "攻撃力UP【大】"
        dieteffect(2, 5) = "なし"
        dieteffect(2, 6) = "スタミナ-25"
        dieteffect(2, 7) = "防御力+10"
        dieteffect(2, 8) = "体力-30"
        dieteffect(2, 9) = "スタミナ+50"
        dieteffect(2, 10) = "体力-30"
        dieteffect(2, 11) = "体力+10・防御力+15"
        dieteffect(2, 12) = "なし"
        dieteffect(2, 13) = "攻撃力UP【小】"
        dieteffect(2, 14) = "なし"
        dieteffect(2, 15) = "スタミナ+25・火耐性+3"
        dieteffect(2, 16) = "体力+30"
        dieteffect(2, 17) = "スタミナ-25"
        dieteffect(2, 18) = "スタミナ+25"
        dieteffect(2, 19) = "なし"
        dieteffect(2, 20) = "防御力+10・スタミナ+25"
        dieteffect(2, 21) = "防御力+15・水耐性+3"
        dieteffect(2, 22) = "なし"
        dieteffect(2, 23) = "体力-20・スタミナ-25"
        dieteffect(2, 24) = "攻撃力UP【小】"
        dieteffect(2, 25) = "体力+20・氷耐性+3"
        dieteffect(2, 26) = "なし"

        ' Row 3 is used for amount 4.
        dieteffect(3, 0) = "体力+30"
        dieteffect(3, 1) = "なし"
        dieteffect(3, 2) = "スタミナ+25・水耐性+5"
        dieteffect(3, 3) = "スタミナ-50"
        dieteffect(3, 4) = "攻撃力UP【小】・火耐性+5"
        dieteffect(3, 5) = "体力+40"
        dieteffect(3, 6) = "防御力+10・氷耐性+5"
        dieteffect(3, 7) = "防御力+10"
        dieteffect(3, 8) = "体力+20・龍耐性+3"
        dieteffect(3, 9) = "スタミナ+25・攻撃力UP【小】"
        dieteffect(3, 10) = "スタミナ+50"
        dieteffect(3, 11) = "なし"
        dieteffect(3, 12) = "体力+40"
        dieteffect(3, 13) = "攻撃力UP【小】"
        dieteffect(3, 14) = "体力-30・スタミナ-25"
        dieteffect(3, 15) = "防御力+20"
        dieteffect(3, 16) = "防御力+10・雷耐性+5"
        dieteffect(3, 17) = "なし"
        dieteffect(3, 18) = "スタミナ+50"
        dieteffect(3, 19) = "体力-40"
        dieteffect(3, 20) = "体力+30・攻撃力UP【小】"
        dieteffect(3, 21) = "なし"
        dieteffect(3, 22) = "体力+10・攻撃力UP【大】"
        dieteffect(3, 23) = "なし"
        dieteffect(3, 24) = "体力+20・防御力+15"
        dieteffect(3, 25) = "なし"
        dieteffect(3, 26) = "体力+20・スタミナ+25"

        ' Row 4 is used for amount 5, the largest amount the table supports.
        dieteffect(4, 0) = "体力+30"
        dieteffect(4, 1) = "体力+40・攻撃力UP【大】"
        dieteffect(4, 2) = "体力+20・スタミナ+50"
        dieteffect(4, 3) = "なし"
        dieteffect(4, 4) = "体力-40・スタミナ-25"
        dieteffect(4, 5) = "スタミナ+25・防御力+15"
        dieteffect(4, 6) = "攻撃力UP【小】・火耐性+5"
        dieteffect(4, 7) = "防御力+15"
        dieteffect(4, 8) = "防御力+10・氷耐性+5"
        dieteffect(4, 9) = "攻撃力UP【小】・スタミナ+25"
        dieteffect(4, 10) = "なし"
        dieteffect(4, 11) = "防御力+20・スタミナ+25"
        dieteffect(4, 12) = "スタミナ-50"
        dieteffect(4, 13) = "攻撃力UP【大】"
        dieteffect(4, 14) = "体力+40・防御力+20"
        dieteffect(4, 15) = "スタミナ+50・防御力+10"
        dieteffect(4, 16) = "なし"
        dieteffect(4, 17) = "なし"
        dieteffect(4, 18) = "スタミナ+50"
        dieteffect(4, 19) = "体力+30・スタミナ+25"
        dieteffect(4, 20) = "体力-50"
        dieteffect(4, 21) = "体力+20・水耐性+5"
        dieteffect(4, 22) = "なし"
        dieteffect(4, 23) = "体力+50・龍耐性+5"
        dieteffect(4, 24) = "攻撃力UP【小】・雷耐性+5"
        dieteffect(4, 25) = "なし"
        ' Example: amount 5 with pair 26 reads row 4, column 26, so the box shows this two-part
        ' effect. The rating for pair 26 is three stars, so the rate shown is 36%.
        dieteffect(4, 26) = "体力+50・スタミナ+50"

        '材料の組合せの星の数
        Starnum(0) = "★★★"
        ' Three stars is the rating for 19 of the 27 pairs, and all of them take the first branch
        ' below and show 36%.
        Starnum(1) = "★★★"
        Starnum(2) = "★★★"
        Starnum(3) = "★★★"
        Starnum(4) = "★★★"
        ' Example: pair 5 shows this four-star rating in the star box and takes the 40% branch.
        Starnum(5) = "★★★★"
        Starnum(6) = "★★★★"
        Starnum(7) = "★★★"
        Starnum(8) = "★★★"
        Starnum(9) = "★★★"
        ' Example: pair 10 at amount 2 reads row 1, column 10. It shows a two-part effect, five
        ' stars and 46%.
        Starnum(10) = "★★★★★"
        Starnum(11) = "★★★"
        Starnum(12) = "★★★"
        Starnum(13) = "★★★"
        Starnum(14) = "★★★"
        Starnum(15) = "★★★★"
        Starnum(16) = "★★★★★"
        Starnum(17) = "★★★"
        Starnum(18) = "★★★"
        Starnum(19) = "★★★"
        Starnum(20) = "★★★★"
        Starnum(21) = "★★★★★"
        Starnum(22) = "★★★"
        Starnum(23) = "★★★"
        ' The only six-star pair, and so the only one shown at 50%.
        Starnum(24) = "★★★★★★"
        Starnum(25) = "★★★"
        Starnum(26) = "★★★"


        '食事効果
        Me.TextBoxKitchenDietaryEffect.Text = dieteffect(Convert.ToInt32(NumericUpDownKitchenAmount.Value - 1), ComboBoxKitchenIngredientPair.SelectedIndex)

        '星の数
        Me.TextBoxKitchenStarNumber.Text = Starnum(ComboBoxKitchenIngredientPair.SelectedIndex)

        '移動速度
        If Starnum(ComboBoxKitchenIngredientPair.SelectedIndex) = "★★★" Then
            ' Ratings are matched as exact strings, so each table entry must be three to six of
            ' the same star character. Any other text matches no branch and leaves the previous
            ' rate on screen.
            TextBoxKitchenMovementRate.Text = "36%"
        ElseIf Starnum(ComboBoxKitchenIngredientPair.SelectedIndex) = "★★★★" Then
            ' The four-star pairs are 5, 6, 15 and 20, so these four show 40%.
            TextBoxKitchenMovementRate.Text = "40%"
        ElseIf Starnum(ComboBoxKitchenIngredientPair.SelectedIndex) = "★★★★★" Then
            ' Only pairs 10, 16 and 21 have five stars and reach this branch.
            TextBoxKitchenMovementRate.Text = "46%"
        ElseIf Starnum(ComboBoxKitchenIngredientPair.SelectedIndex) = "★★★★★★" Then
            ' Each branch writes only the rate box. The effect and star boxes are already set
            ' above, so they update even when no branch matches.
            TextBoxKitchenMovementRate.Text = "50%"
        End If


    End Sub



End Class
