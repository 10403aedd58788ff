Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every list, sets default values, builds the kitchen grid, and runs the first cat
    ''' calculation and the kitchen load. Controls must be filled before the calls that read them,
    ''' so the order of the blocks matters.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Update履歴
        Me.ListBoxUpdate.Items.Add("2009/02/24＿Ver0.1を公開")
        ' The history list shows entries in the order they are added, oldest first, so a new
        ' version goes at the end.
        Me.ListBoxUpdate.Items.Add("2009/03/12＿Ver0.2を公開＿追加：キッチン計算機能")
        ' Each Add call appends one fixed string as it is. Nothing in this method parses these
        ' entries, so the underscore-separated layout inside each one only affects how it reads on
        ' screen.
        Me.ListBoxUpdate.Items.Add("2009/03/13＿Ver0.3を公開＿修正：オトモ爆弾ダメージ・全体発動率バグ/追加：全体発動率型判定項目")
        Me.ListBoxUpdate.Items.Add("2009/03/14＿Ver1.0を公開＿追加：キッチンスキル組み合わせ表に色づけ・名称からVB版を削除・選択確率項目・キッチン保存など")
        Me.ListBoxUpdate.Items.Add("2009/03/15＿Ver1.1を公開＿修正：全体発動率バグ")
        Me.ListBoxUpdate.Items.Add("2009/03/21＿Ver1.2を公開＿修正：致命的な全体発動率バグ")
        Me.ListBoxUpdate.Items.Add("2009/07/03＿Ver1.3を公開＿修正：オトモ爆弾ダメージに全体発動率を反映・オトモが受けるダメージに減算補正を反映")
        ' This is the last history entry added, so it becomes the bottom line of the list. The
        ' history is filled before the CSV read, so it is already in place even if the read below
        ' throws.
        Me.ListBoxUpdate.Items.Add("2009/07/17＿Ver1.4を公開＿修正：選択確率のデータミス（ランダム432型）を修正")

        'オトモデータCSV解析・記述
        Dim StreamReader As System.IO.StreamReader
        ' The relative path is resolved against the current working directory, which need not be
        ' the folder the program is in. The file must be saved as Shift-JIS, or the Japanese text
        ' will not decode correctly.
        StreamReader = New System.IO.StreamReader("CsvFiles\OtomoData.csv", System.Text.Encoding.GetEncoding("Shift-JIS"))
        ' The loop tests EndOfStream at the bottom, so the body always runs once. An empty file
        ' still reaches the ReadLine above and leaves the loop through the blank-line test.
        Do
            ' If the CSV file cannot be opened, the StreamReader constructor above throws before
            ' this loop. The rest of this method then does not run, so none of the later lists,
            ' defaults or grid settings are applied. Inside the loop, ReadLine assigns this
            ' variable at the start of every pass before it is used, so no value from the previous
            ' pass reaches the tests below.
            Dim OtomoDataLine As String

            ' ReadLine removes the line terminator, whether CR, LF or CR LF. As a result, the last
            ' field of a row carries no trailing newline into the list text.
            OtomoDataLine = StreamReader.ReadLine

            ' ReadLine returns Nothing at end of file, and VB treats Nothing = "" as true, so this
            ' test also ends the loop there. A blank line in the middle of the file stops the
            ' read, and any rows after it are not loaded.
            If OtomoDataLine = "" Then
                ' Exit Do skips the Loop While test and goes straight to the Close call, so
                ' leaving early through a blank line still releases the file.
                Exit Do
            End If

            ' Split treats every comma as a separator, including commas inside quotes, so a quoted
            ' field that holds a comma becomes two elements. Fields after the second are split out
            ' but not used here. A line with no comma, such as "X", gives a one-element array, and
            ' reading OtomoSplit(1) then throws IndexOutOfRangeException.
            Dim OtomoSplit As String() = OtomoDataLine.Split(","c)

            ' Each CSV line needs at least two comma-separated fields, or OtomoSplit(1) is out of
            ' range. The list entry is the first two fields joined with no separator. For example,
            ' "A,B,C" is shown as "AB".
            Me.ListBoxOtomoLoad.Items.Add(OtomoSplit(0) & OtomoSplit(1))
        Loop While Not StreamReader.EndOfStream
        ' Closing the reader releases the CSV file once all rows are read.
        StreamReader.Close()

        ' With CheckOnClick on, a single click toggles an item's check box. Otherwise the first
        ' click only selects the item and a second click checks it.
        Me.CheckedListBoxOtomoSkills.CheckOnClick = True
        ' CheckOnClick is a property of the control itself, not of its current items. It therefore
        ' also applies to items added to this list later, because this method adds none to
        ' CheckedListBoxKitchenMovementProbability.
        Me.CheckedListBoxKitchenMovementProbability.CheckOnClick = True

        ' Each Value must fall within the control's Minimum and Maximum, or the assignment throws
        ' ArgumentOutOfRangeException. These defaults need ranges that include 20, 30, 30, 50 and
        ' 5.
        Me.NumericUpDownOtomoLV.Value = 20
        Me.NumericUpDownOtomoPhysicalDamageRate.Value = 30
        Me.NumericUpDownOtomoElementalDamageRate.Value = 30
        Me.NumericUpDownOtomoMonsterAction.Value = 50
        ' Assigning Value raises ValueChanged whenever the new value differs from the current one.
        ' Any handler on these five controls therefore runs here, before the combo boxes below
        ' have items or a selection.
        Me.NumericUpDownKitchenAmount.Value = 5

        ' Setting Text to an empty string raises TextChanged only if the box already held text,
        ' for example text set in the designer.
        Me.TextBoxKitchenMovementProbabilityChecked.Text = ""

        ' The four build types take indices 0 to 3 in the order they are added. Code that reads
        ' SelectedIndex therefore ties each number to the entry at that position.
        Me.ComboBoxOtomoType.Items.Add("攻撃全振り")
        Me.ComboBoxOtomoType.Items.Add("防御全振り")
        Me.ComboBoxOtomoType.Items.Add("攻撃力301")
        ' 攻撃力301 and 攻撃力151 are the only entries with digits in their text. Those digits are part
        ' of the label text, and only SelectedIndex 2 or 3 identifies them by position.
        Me.ComboBoxOtomoType.Items.Add("攻撃力151")
        ' SelectedIndex can only be set once the items exist. Index 0 picks the first entry added,
        ' 攻撃全振り.
        Me.ComboBoxOtomoType.SelectedIndex = 0

        ' The entries are strings, so the first one is the text "5", not the number 5.
        ' SelectedItem gives back text, while SelectedIndex gives 0 for "5" and 1 for "4以下".
        Me.ComboBoxOtomoNatsuki.Items.Add("5")
        Me.ComboBoxOtomoNatsuki.Items.Add("4以下")
        ' Changing SelectedIndex from -1 to 0 raises SelectedIndexChanged. Any handler on these
        ' combo boxes therefore runs during Load, while the lists filled later in this method may
        ' still be empty.
        Me.ComboBoxOtomoNatsuki.SelectedIndex = 0

        ' Sixteen personalities are added, at indices 0 to 15. 武器一筋 at index 0 is the default
        ' selected below.
        Me.ComboBoxOtomoCharacter.Items.Add("武器一筋")
        Me.ComboBoxOtomoCharacter.Items.Add("遊撃手")
        Me.ComboBoxOtomoCharacter.Items.Add("相討覚悟")
        Me.ComboBoxOtomoCharacter.Items.Add("爆弾一筋")
        Me.ComboBoxOtomoCharacter.Items.Add("平和主義")
        Me.ComboBoxOtomoCharacter.Items.Add("小型狙い(主に武器)")
        Me.ComboBoxOtomoCharacter.Items.Add("大型狙い(主に武器)")
        Me.ComboBoxOtomoCharacter.Items.Add("小型狙い(主に爆弾)")
        Me.ComboBoxOtomoCharacter.Items.Add("大型狙い(主に爆弾)")
        Me.ComboBoxOtomoCharacter.Items.Add("武器好き")
        Me.ComboBoxOtomoCharacter.Items.Add("爆弾好き")
        Me.ComboBoxOtomoCharacter.Items.Add("普通")
        Me.ComboBoxOtomoCharacter.Items.Add("慎重")
        Me.ComboBoxOtomoCharacter.Items.Add("臆病")
        Me.ComboBoxOtomoCharacter.Items.Add("無謀")
        Me.ComboBoxOtomoCharacter.Items.Add("勇敢")
        Me.ComboBoxOtomoCharacter.SelectedIndex = 0

        ' Fourteen skills are added, at indices 0 to 13. No check state is set, so each item
        ' starts unchecked, and the first cat calculation below runs with none of them checked.
        Me.CheckedListBoxOtomoSkills.Items.Add("属性攻撃【火水氷雷】")
        Me.CheckedListBoxOtomoSkills.Items.Add("属性攻撃【龍】")
        Me.CheckedListBoxOtomoSkills.Items.Add("属性攻撃強化")
        Me.CheckedListBoxOtomoSkills.Items.Add("攻撃力強化の術")
        Me.CheckedListBoxOtomoSkills.Items.Add("防御力強化の術")
        Me.CheckedListBoxOtomoSkills.Items.Add("採取封印術")
        Me.CheckedListBoxOtomoSkills.Items.Add("背水の陣の術")
        Me.CheckedListBoxOtomoSkills.Items.Add("体力強化の術")
        Me.CheckedListBoxOtomoSkills.Items.Add("マジメ仕事術")
        Me.CheckedListBoxOtomoSkills.Items.Add("高速回復の術")
        Me.CheckedListBoxOtomoSkills.Items.Add("爆弾強化の術")
        Me.CheckedListBoxOtomoSkills.Items.Add("スキル｢オトモ攻撃｣発動")
        Me.CheckedListBoxOtomoSkills.Items.Add("スキル｢オトモ防御｣発動")
        Me.CheckedListBoxOtomoSkills.Items.Add("ガード確率強化の術")

        ' Eight quest ranks are added, at indices 0 to 7. The village ranks come first, then the
        ' hall ranks from low up to the three G ranks.
        Me.ComboBoxOtomoQuestLV.Items.Add("村長下位★1～6")
        Me.ComboBoxOtomoQuestLV.Items.Add("村長上位★7～9")
        Me.ComboBoxOtomoQuestLV.Items.Add("集会所下位★1～2")
        Me.ComboBoxOtomoQuestLV.Items.Add("集会所下位★3～5")
        Me.ComboBoxOtomoQuestLV.Items.Add("集会所上位★6～8")
        Me.ComboBoxOtomoQuestLV.Items.Add("集会所Ｇ級★1")
        Me.ComboBoxOtomoQuestLV.Items.Add("集会所Ｇ級★2")
        Me.ComboBoxOtomoQuestLV.Items.Add("集会所Ｇ級★3")
        ' Index 0 selects 村長下位★1～6, the lowest village rank, as the starting rank.
        Me.ComboBoxOtomoQuestLV.SelectedIndex = 0

        ' No Name sits at index 0, and index 0 is selected by default below. Inserting a name
        ' shifts the index of every name after it.
        Me.ComboBoxOtomoName.Items.Add("No Name")
        ' After No Name, the names are added in kana order. A ComboBox keeps the order of its Add
        ' calls unless Sorted is set, and this method does not set it, so a new name has to be
        ' inserted at its place by hand to keep that order. The list holds 193 entries, from index
        ' 0 to index 192.
        Me.ComboBoxOtomoName.Items.Add("アーサー")
        Me.ComboBoxOtomoName.Items.Add("アーノルド")
        Me.ComboBoxOtomoName.Items.Add("アーモンド")
        Me.ComboBoxOtomoName.Items.Add("アキラ")
        Me.ComboBoxOtomoName.Items.Add("アシガル")
        Me.ComboBoxOtomoName.Items.Add("アシュリー")
        Me.ComboBoxOtomoName.Items.Add("アップル")
        Me.ComboBoxOtomoName.Items.Add("アニー")
        Me.ComboBoxOtomoName.Items.Add("アラン")
        Me.ComboBoxOtomoName.Items.Add("アレン")
        Me.ComboBoxOtomoName.Items.Add("イズミ")
        Me.ComboBoxOtomoName.Items.Add("ウドン")
        Me.ComboBoxOtomoName.Items.Add("エッジ")
        Me.ComboBoxOtomoName.Items.Add("エドガー")
        Me.ComboBoxOtomoName.Items.Add("エマニエル")
        Me.ComboBoxOtomoName.Items.Add("エルグ")
        Me.ComboBoxOtomoName.Items.Add("オスカー")
        Me.ComboBoxOtomoName.Items.Add("オモチ")
        Me.ComboBoxOtomoName.Items.Add("オリガミ")
        Me.ComboBoxOtomoName.Items.Add("オリバー")
        Me.ComboBoxOtomoName.Items.Add("カーリー")
        Me.ComboBoxOtomoName.Items.Add("カーン")
        Me.ComboBoxOtomoName.Items.Add("カク")
        Me.ComboBoxOtomoName.Items.Add("ガチャ")
        Me.ComboBoxOtomoName.Items.Add("ガル")
        Me.ComboBoxOtomoName.Items.Add("カルタ")
        Me.ComboBoxOtomoName.Items.Add("カルネ")
        Me.ComboBoxOtomoName.Items.Add("ガロン")
        Me.ComboBoxOtomoName.Items.Add("キッド")
        Me.ComboBoxOtomoName.Items.Add("ギルバート")
        Me.ComboBoxOtomoName.Items.Add("ギンガム")
        Me.ComboBoxOtomoName.Items.Add("キンチャク")
        Me.ComboBoxOtomoName.Items.Add("クー")
        Me.ComboBoxOtomoName.Items.Add("グラハム")
        Me.ComboBoxOtomoName.Items.Add("クリスタル")
        Me.ComboBoxOtomoName.Items.Add("ケイ")
        Me.ComboBoxOtomoName.Items.Add("ケイマ")
        Me.ComboBoxOtomoName.Items.Add("ケイン")
        Me.ComboBoxOtomoName.Items.Add("ケーナ")
        Me.ComboBoxOtomoName.Items.Add("ケマリ")
        Me.ComboBoxOtomoName.Items.Add("ケン")
        Me.ComboBoxOtomoName.Items.Add("ゴエモン")
        Me.ComboBoxOtomoName.Items.Add("ココア")
        Me.ComboBoxOtomoName.Items.Add("ココロ")
        Me.ComboBoxOtomoName.Items.Add("コジロー")
        Me.ComboBoxOtomoName.Items.Add("コタロー")
        Me.ComboBoxOtomoName.Items.Add("コットン")
        Me.ComboBoxOtomoName.Items.Add("コナン")
        Me.ComboBoxOtomoName.Items.Add("コマ")
        Me.ComboBoxOtomoName.Items.Add("コルネット")
        Me.ComboBoxOtomoName.Items.Add("サイモン")
        Me.ComboBoxOtomoName.Items.Add("サイレン")
        Me.ComboBoxOtomoName.Items.Add("サスケ")
        Me.ComboBoxOtomoName.Items.Add("ザック")
        Me.ComboBoxOtomoName.Items.Add("サテン")
        Me.ComboBoxOtomoName.Items.Add("サルサ")
        Me.ComboBoxOtomoName.Items.Add("サンチョ")
        Me.ComboBoxOtomoName.Items.Add("サンバ")
        Me.ComboBoxOtomoName.Items.Add("シヴァ")
        Me.ComboBoxOtomoName.Items.Add("ジェット")
        Me.ComboBoxOtomoName.Items.Add("シズカ")
        Me.ComboBoxOtomoName.Items.Add("シフォン")
        Me.ComboBoxOtomoName.Items.Add("ジム")
        Me.ComboBoxOtomoName.Items.Add("ジャスパー")
        Me.ComboBoxOtomoName.Items.Add("ジャスミン")
        Me.ComboBoxOtomoName.Items.Add("ジャック")
        Me.ComboBoxOtomoName.Items.Add("シュウ")
        Me.ComboBoxOtomoName.Items.Add("ジュウベエ")
        Me.ComboBoxOtomoName.Items.Add("シュガー")
        Me.ComboBoxOtomoName.Items.Add("シュンギク")
        Me.ComboBoxOtomoName.Items.Add("ショウ")
        Me.ComboBoxOtomoName.Items.Add("ショット")
        Me.ComboBoxOtomoName.Items.Add("ジライヤ")
        Me.ComboBoxOtomoName.Items.Add("シラタキ")
        Me.ComboBoxOtomoName.Items.Add("シルビア")
        Me.ComboBoxOtomoName.Items.Add("ジンジャー")
        Me.ComboBoxOtomoName.Items.Add("シンバ")
        Me.ComboBoxOtomoName.Items.Add("シンバル")
        Me.ComboBoxOtomoName.Items.Add("スコーピオン")
        Me.ComboBoxOtomoName.Items.Add("スコット")
        Me.ComboBoxOtomoName.Items.Add("スティーブ")
        Me.ComboBoxOtomoName.Items.Add("スパイク")
        Me.ComboBoxOtomoName.Items.Add("スマッシュ")
        Me.ComboBoxOtomoName.Items.Add("セナ")
        Me.ComboBoxOtomoName.Items.Add("セバスチャン")
        Me.ComboBoxOtomoName.Items.Add("ソフィー")
        Me.ComboBoxOtomoName.Items.Add("ダイアナ")
        Me.ComboBoxOtomoName.Items.Add("ダイゴ")
        Me.ComboBoxOtomoName.Items.Add("ダイン")
        Me.ComboBoxOtomoName.Items.Add("タップ")
        Me.ComboBoxOtomoName.Items.Add("タマ")
        Me.ComboBoxOtomoName.Items.Add("タン")
        Me.ComboBoxOtomoName.Items.Add("ダンガン")
        Me.ComboBoxOtomoName.Items.Add("タンゴ")
        Me.ComboBoxOtomoName.Items.Add("チビ")
        Me.ComboBoxOtomoName.Items.Add("チャーリー")
        Me.ComboBoxOtomoName.Items.Add("チャールズ")
        Me.ComboBoxOtomoName.Items.Add("チャイム")
        Me.ComboBoxOtomoName.Items.Add("ツミキ")
        Me.ComboBoxOtomoName.Items.Add("テキサス")
        Me.ComboBoxOtomoName.Items.Add("デビット")
        Me.ComboBoxOtomoName.Items.Add("テムジン")
        Me.ComboBoxOtomoName.Items.Add("テリー")
        Me.ComboBoxOtomoName.Items.Add("デンカ")
        Me.ComboBoxOtomoName.Items.Add("トウフ")
        Me.ComboBoxOtomoName.Items.Add("トウマ")
        Me.ComboBoxOtomoName.Items.Add("トーマス")
        Me.ComboBoxOtomoName.Items.Add("ドナルド")
        Me.ComboBoxOtomoName.Items.Add("トニー")
        Me.ComboBoxOtomoName.Items.Add("トム")
        Me.ComboBoxOtomoName.Items.Add("トモエ")
        Me.ComboBoxOtomoName.Items.Add("ドラ")
        Me.ComboBoxOtomoName.Items.Add("トルネ")
        Me.ComboBoxOtomoName.Items.Add("ナタリー")
        Me.ComboBoxOtomoName.Items.Add("ナツ")
        Me.ComboBoxOtomoName.Items.Add("ネル")
        Me.ComboBoxOtomoName.Items.Add("パイ")
        Me.ComboBoxOtomoName.Items.Add("ハクサイ")
        Me.ComboBoxOtomoName.Items.Add("パズル")
        Me.ComboBoxOtomoName.Items.Add("パタータ")
        Me.ComboBoxOtomoName.Items.Add("ハチ")
        Me.ComboBoxOtomoName.Items.Add("パトリシア")
        Me.ComboBoxOtomoName.Items.Add("ハナウタ")
        Me.ComboBoxOtomoName.Items.Add("ハヤト")
        Me.ComboBoxOtomoName.Items.Add("バレル")
        Me.ComboBoxOtomoName.Items.Add("ハンク")
        Me.ComboBoxOtomoName.Items.Add("ハンゾー")
        Me.ComboBoxOtomoName.Items.Add("ピーター")
        Me.ComboBoxOtomoName.Items.Add("ピート")
        Me.ComboBoxOtomoName.Items.Add("ピコ")
        Me.ComboBoxOtomoName.Items.Add("ヒナタ")
        Me.ComboBoxOtomoName.Items.Add("ピュア")
        Me.ComboBoxOtomoName.Items.Add("ヒョウ")
        Me.ComboBoxOtomoName.Items.Add("ビリー")
        Me.ComboBoxOtomoName.Items.Add("ファー")
        Me.ComboBoxOtomoName.Items.Add("フェルミ")
        Me.ComboBoxOtomoName.Items.Add("フランネル")
        Me.ComboBoxOtomoName.Items.Add("ブルース")
        Me.ComboBoxOtomoName.Items.Add("ブレイク")
        Me.ComboBoxOtomoName.Items.Add("ベル")
        Me.ComboBoxOtomoName.Items.Add("ヘルガ")
        Me.ComboBoxOtomoName.Items.Add("ベルベット")
        Me.ComboBoxOtomoName.Items.Add("ベロア")
        Me.ComboBoxOtomoName.Items.Add("ベンケイ")
        Me.ComboBoxOtomoName.Items.Add("ボーイ")
        Me.ComboBoxOtomoName.Items.Add("ボギー")
        Me.ComboBoxOtomoName.Items.Add("ポチ")
        Me.ComboBoxOtomoName.Items.Add("ホリー")
        Me.ComboBoxOtomoName.Items.Add("ポルカ")
        Me.ComboBoxOtomoName.Items.Add("ポルポ")
        Me.ComboBoxOtomoName.Items.Add("ホルン")
        Me.ComboBoxOtomoName.Items.Add("ボン")
        Me.ComboBoxOtomoName.Items.Add("ボンド")
        Me.ComboBoxOtomoName.Items.Add("マイク")
        Me.ComboBoxOtomoName.Items.Add("マギー")
        Me.ComboBoxOtomoName.Items.Add("マサムネ")
        Me.ComboBoxOtomoName.Items.Add("マック")
        Me.ComboBoxOtomoName.Items.Add("マルコ")
        Me.ComboBoxOtomoName.Items.Add("ミイ")
        Me.ComboBoxOtomoName.Items.Add("ミーシャ")
        Me.ComboBoxOtomoName.Items.Add("ミギャ")
        Me.ComboBoxOtomoName.Items.Add("ミコ")
        Me.ComboBoxOtomoName.Items.Add("ミスティ")
        Me.ComboBoxOtomoName.Items.Add("ミニー")
        Me.ComboBoxOtomoName.Items.Add("ミロ")
        Me.ComboBoxOtomoName.Items.Add("ムサシ")
        Me.ComboBoxOtomoName.Items.Add("メルル")
        Me.ComboBoxOtomoName.Items.Add("モスリン")
        Me.ComboBoxOtomoName.Items.Add("モモ")
        Me.ComboBoxOtomoName.Items.Add("モリー")
        Me.ComboBoxOtomoName.Items.Add("モンメ")
        Me.ComboBoxOtomoName.Items.Add("ヨシツネ")
        Me.ComboBoxOtomoName.Items.Add("ラッカー")
        Me.ComboBoxOtomoName.Items.Add("ラッシュ")
        Me.ComboBoxOtomoName.Items.Add("ラッテ")
        Me.ComboBoxOtomoName.Items.Add("ラフィエル")
        Me.ComboBoxOtomoName.Items.Add("ランマル")
        Me.ComboBoxOtomoName.Items.Add("リュウ")
        Me.ComboBoxOtomoName.Items.Add("リュート")
        Me.ComboBoxOtomoName.Items.Add("リリー")
        Me.ComboBoxOtomoName.Items.Add("リン")
        Me.ComboBoxOtomoName.Items.Add("ルーシー")
        Me.ComboBoxOtomoName.Items.Add("ルンバ")
        Me.ComboBoxOtomoName.Items.Add("レイ")
        Me.ComboBoxOtomoName.Items.Add("レオン")
        Me.ComboBoxOtomoName.Items.Add("レミー")
        Me.ComboBoxOtomoName.Items.Add("ローラ")
        Me.ComboBoxOtomoName.Items.Add("ロッキー")
        Me.ComboBoxOtomoName.Items.Add("ロック")
        Me.ComboBoxOtomoName.Items.Add("ロボ")
        Me.ComboBoxOtomoName.Items.Add("ロン")
        Me.ComboBoxOtomoName.Items.Add("ワトソン")
        ' This is the last cat default set before ButtonOtomoCalculation_Click is called below
        ' with Nothing for both arguments. By then every cat combo box has items with index 0
        ' selected, and every NumericUpDown holds its default.
        Me.ComboBoxOtomoName.SelectedIndex = 0
        'オトモ初期読込実行
        Call ButtonOtomoCalculation_Click(Nothing, Nothing)

        ' Each ingredient pair is listed once, with the earlier category first. For example,
        ' vegetables with meat appears only as 肉×野菜, so a pair must be looked up in that order.
        Me.ComboBoxKitchenIngredientPair.Items.Add("肉×肉")
        ' The 27 pairs run from 肉×肉 at index 0 to 乳製品×酒 at index 26. Within each leading category,
        ' the second category follows the same order: 肉, 野菜, 魚介, 穀物, 果実, 乳製品, 酒.
        Me.ComboBoxKitchenIngredientPair.Items.Add("肉×野菜")
        Me.ComboBoxKitchenIngredientPair.Items.Add("肉×魚介")
        Me.ComboBoxKitchenIngredientPair.Items.Add("肉×穀物")
        Me.ComboBoxKitchenIngredientPair.Items.Add("肉×果実")
        Me.ComboBoxKitchenIngredientPair.Items.Add("肉×乳製品")
        Me.ComboBoxKitchenIngredientPair.Items.Add("肉×酒")
        ' 野菜×野菜 at index 7 starts the second group. Each group is one entry shorter than the one
        ' before it, with group sizes of 7, 6, 5, 4, 3 and 2 for 肉 through 乳製品.
        Me.ComboBoxKitchenIngredientPair.Items.Add("野菜×野菜")
        Me.ComboBoxKitchenIngredientPair.Items.Add("野菜×魚介")
        Me.ComboBoxKitchenIngredientPair.Items.Add("野菜×穀物")
        Me.ComboBoxKitchenIngredientPair.Items.Add("野菜×果実")
        Me.ComboBoxKitchenIngredientPair.Items.Add("野菜×乳製品")
        Me.ComboBoxKitchenIngredientPair.Items.Add("野菜×酒")
        Me.ComboBoxKitchenIngredientPair.Items.Add("魚介×魚介")
        Me.ComboBoxKitchenIngredientPair.Items.Add("魚介×穀物")
        Me.ComboBoxKitchenIngredientPair.Items.Add("魚介×果実")
        Me.ComboBoxKitchenIngredientPair.Items.Add("魚介×乳製品")
        Me.ComboBoxKitchenIngredientPair.Items.Add("魚介×酒")
        Me.ComboBoxKitchenIngredientPair.Items.Add("穀物×穀物")
        Me.ComboBoxKitchenIngredientPair.Items.Add("穀物×果実")
        Me.ComboBoxKitchenIngredientPair.Items.Add("穀物×乳製品")
        Me.ComboBoxKitchenIngredientPair.Items.Add("穀物×酒")
        Me.ComboBoxKitchenIngredientPair.Items.Add("果実×果実")
        Me.ComboBoxKitchenIngredientPair.Items.Add("果実×乳製品")
        Me.ComboBoxKitchenIngredientPair.Items.Add("果実×酒")
        Me.ComboBoxKitchenIngredientPair.Items.Add("乳製品×乳製品")
        Me.ComboBoxKitchenIngredientPair.Items.Add("乳製品×酒")
        ' Index 0 selects 肉×肉 as the starting pair.
        Me.ComboBoxKitchenIngredientPair.SelectedIndex = 0

        ' Effects run from the largest gains down through なし to the largest losses. なし is at index
        ' 22, with positive effects before it and negative ones after.
        Me.ComboBoxKitchenDietaryEffect.Items.Add("体力+50")
        ' Thirty effects are added. Health gains sit at indices 0 to 4 in steps of 10, starting
        ' from +50. Stamina is at 5 and 6, attack at 7 and 8, and defence at 9 to 11. Each
        ' element's resistance pair follows from 12 to 21, with +5 listed before +3.
        Me.ComboBoxKitchenDietaryEffect.Items.Add("体力+40")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("体力+30")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("体力+20")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("体力+10")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("スタミナ+50")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("スタミナ+25")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("攻撃力UP【大】")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("攻撃力UP【小】")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("防御力+20")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("防御力+15")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("防御力+10")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("火耐性+5")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("火耐性+3")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("水耐性+5")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("水耐性+3")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("氷耐性+5")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("氷耐性+3")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("雷耐性+5")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("雷耐性+3")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("龍耐性+5")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("龍耐性+3")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("なし")
        ' The losses run in the reverse direction from the gains. 体力-10 is at index 23 through
        ' 体力-50 at 27, then スタミナ-25 and スタミナ-50 at 28 and 29.
        Me.ComboBoxKitchenDietaryEffect.Items.Add("体力-10")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("体力-20")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("体力-30")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("体力-40")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("体力-50")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("スタミナ-25")
        Me.ComboBoxKitchenDietaryEffect.Items.Add("スタミナ-50")
        ' The default is index 0, 体力+50, not なし at index 22.
        Me.ComboBoxKitchenDietaryEffect.SelectedIndex = 0

        ' Forty-nine kitchen skills are added at indices 0 to 48, with the three 招きネコ skills at 46
        ' to 48. The grid's skill columns below are filled with the same strings in the same
        ' order, so a given index names the same skill in this box and in the grid.
        Me.ComboBoxKitchenSkill.Items.Add("ネコの暴れ撃ち")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの医療術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの運搬の超人")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの運搬の鉄人")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの起上がり術【小】")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの起上がり術【大】")
        Me.ComboBoxKitchenSkill.Items.Add("ネコのおまけ術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの解体術【小】")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの解体術【大】")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの解体の鉄人")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの火事場力")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの火薬術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコのカリスマ")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの換算術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの気球召喚術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコのKO術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの拳闘術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの道具倹約術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの工事術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの交渉術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコのゴリ押し術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの採取術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの射撃術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの蹴脚術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの食事術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの吹奏術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの体術【小】")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの体術【大】")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの胆力")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの着地術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの調合術【小】")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの調合術【大】")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの調理術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコのツタ登りの超人")
        Me.ComboBoxKitchenSkill.Items.Add("ネコのツタ登りの鉄人")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの逃走術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの投擲術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの特殊攻撃術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの鈍器殴打")
        Me.ComboBoxKitchenSkill.Items.Add("ネコのはじかれ上手")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの秘境探索術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの拾い物術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの舞踏術")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの防御術【小】")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの防御術【大】")
        Me.ComboBoxKitchenSkill.Items.Add("ネコの弱いの来い！")
        Me.ComboBoxKitchenSkill.Items.Add("招きネコの金運")
        Me.ComboBoxKitchenSkill.Items.Add("招きネコの激運")
        Me.ComboBoxKitchenSkill.Items.Add("招きネコの幸運")
        ' Index 0, ネコの暴れ撃ち, is the starting selection.
        Me.ComboBoxKitchenSkill.SelectedIndex = 0

        '料理一覧データグリッド設定
        '列１＝名前
        Dim ColumnCombo0 As New DataGridViewComboBoxColumn()

        ' This is the same name list as ComboBoxOtomoName. The two are filled separately, so a
        ' name added or removed in one does not reach the other.
        ColumnCombo0.Items.Add("No Name")
        ' A grid combo cell accepts only a value that appears in its column's Items. A value that
        ' matches none of these strings makes the grid raise its DataError event when the cell is
        ' formatted. This copy also holds 193 entries in the same order, so an index in either
        ' list names the same cat.
        ColumnCombo0.Items.Add("アーサー")
        ColumnCombo0.Items.Add("アーノルド")
        ColumnCombo0.Items.Add("アーモンド")
        ColumnCombo0.Items.Add("アキラ")
        ColumnCombo0.Items.Add("アシガル")
        ColumnCombo0.Items.Add("アシュリー")
        ColumnCombo0.Items.Add("アップル")
        ColumnCombo0.Items.Add("アニー")
        ColumnCombo0.Items.Add("アラン")
        ColumnCombo0.Items.Add("アレン")
        ColumnCombo0.Items.Add("イズミ")
        ColumnCombo0.Items.Add("ウドン")
        ColumnCombo0.Items.Add("エッジ")
        ColumnCombo0.Items.Add("エドガー")
        ColumnCombo0.Items.Add("エマニエル")
        ColumnCombo0.Items.Add("エルグ")
        ColumnCombo0.Items.Add("オスカー")
        ColumnCombo0.Items.Add("オモチ")
        ColumnCombo0.Items.Add("オリガミ")
        ColumnCombo0.Items.Add("オリバー")
        ColumnCombo0.Items.Add("カーリー")
        ColumnCombo0.Items.Add("カーン")
        ColumnCombo0.Items.Add("カク")
        ColumnCombo0.Items.Add("ガチャ")
        ColumnCombo0.Items.Add("ガル")
        ColumnCombo0.Items.Add("カルタ")
        ColumnCombo0.Items.Add("カルネ")
        ColumnCombo0.Items.Add("ガロン")
        ColumnCombo0.Items.Add("キッド")
        ColumnCombo0.Items.Add("ギルバート")
        ColumnCombo0.Items.Add("ギンガム")
        ColumnCombo0.Items.Add("キンチャク")
        ColumnCombo0.Items.Add("クー")
        ColumnCombo0.Items.Add("グラハム")
        ColumnCombo0.Items.Add("クリスタル")
        ColumnCombo0.Items.Add("ケイ")
        ColumnCombo0.Items.Add("ケイマ")
        ColumnCombo0.Items.Add("ケイン")
        ColumnCombo0.Items.Add("ケーナ")
        ColumnCombo0.Items.Add("ケマリ")
        ColumnCombo0.Items.Add("ケン")
        ColumnCombo0.Items.Add("ゴエモン")
        ColumnCombo0.Items.Add("ココア")
        ColumnCombo0.Items.Add("ココロ")
        ColumnCombo0.Items.Add("コジロー")
        ColumnCombo0.Items.Add("コタロー")
        ColumnCombo0.Items.Add("コットン")
        ColumnCombo0.Items.Add("コナン")
        ColumnCombo0.Items.Add("コマ")
        ColumnCombo0.Items.Add("コルネット")
        ColumnCombo0.Items.Add("サイモン")
        ColumnCombo0.Items.Add("サイレン")
        ColumnCombo0.Items.Add("サスケ")
        ColumnCombo0.Items.Add("ザック")
        ColumnCombo0.Items.Add("サテン")
        ColumnCombo0.Items.Add("サルサ")
        ColumnCombo0.Items.Add("サンチョ")
        ColumnCombo0.Items.Add("サンバ")
        ColumnCombo0.Items.Add("シヴァ")
        ColumnCombo0.Items.Add("ジェット")
        ColumnCombo0.Items.Add("シズカ")
        ColumnCombo0.Items.Add("シフォン")
        ColumnCombo0.Items.Add("ジム")
        ColumnCombo0.Items.Add("ジャスパー")
        ColumnCombo0.Items.Add("ジャスミン")
        ColumnCombo0.Items.Add("ジャック")
        ColumnCombo0.Items.Add("シュウ")
        ColumnCombo0.Items.Add("ジュウベエ")
        ColumnCombo0.Items.Add("シュガー")
        ColumnCombo0.Items.Add("シュンギク")
        ColumnCombo0.Items.Add("ショウ")
        ColumnCombo0.Items.Add("ショット")
        ColumnCombo0.Items.Add("ジライヤ")
        ColumnCombo0.Items.Add("シラタキ")
        ColumnCombo0.Items.Add("シルビア")
        ColumnCombo0.Items.Add("ジンジャー")
        ColumnCombo0.Items.Add("シンバ")
        ColumnCombo0.Items.Add("シンバル")
        ColumnCombo0.Items.Add("スコーピオン")
        ColumnCombo0.Items.Add("スコット")
        ColumnCombo0.Items.Add("スティーブ")
        ColumnCombo0.Items.Add("スパイク")
        ColumnCombo0.Items.Add("スマッシュ")
        ColumnCombo0.Items.Add("セナ")
        ColumnCombo0.Items.Add("セバスチャン")
        ColumnCombo0.Items.Add("ソフィー")
        ColumnCombo0.Items.Add("ダイアナ")
        ColumnCombo0.Items.Add("ダイゴ")
        ColumnCombo0.Items.Add("ダイン")
        ColumnCombo0.Items.Add("タップ")
        ColumnCombo0.Items.Add("タマ")
        ColumnCombo0.Items.Add("タン")
        ColumnCombo0.Items.Add("ダンガン")
        ColumnCombo0.Items.Add("タンゴ")
        ColumnCombo0.Items.Add("チビ")
        ColumnCombo0.Items.Add("チャーリー")
        ColumnCombo0.Items.Add("チャールズ")
        ColumnCombo0.Items.Add("チャイム")
        ColumnCombo0.Items.Add("ツミキ")
        ColumnCombo0.Items.Add("テキサス")
        ColumnCombo0.Items.Add("デビット")
        ColumnCombo0.Items.Add("テムジン")
        ColumnCombo0.Items.Add("テリー")
        ColumnCombo0.Items.Add("デンカ")
        ColumnCombo0.Items.Add("トウフ")
        ColumnCombo0.Items.Add("トウマ")
        ColumnCombo0.Items.Add("トーマス")
        ColumnCombo0.Items.Add("ドナルド")
        ColumnCombo0.Items.Add("トニー")
        ColumnCombo0.Items.Add("トム")
        ColumnCombo0.Items.Add("トモエ")
        ColumnCombo0.Items.Add("ドラ")
        ColumnCombo0.Items.Add("トルネ")
        ColumnCombo0.Items.Add("ナタリー")
        ColumnCombo0.Items.Add("ナツ")
        ColumnCombo0.Items.Add("ネル")
        ColumnCombo0.Items.Add("パイ")
        ColumnCombo0.Items.Add("ハクサイ")
        ColumnCombo0.Items.Add("パズル")
        ColumnCombo0.Items.Add("パタータ")
        ColumnCombo0.Items.Add("ハチ")
        ColumnCombo0.Items.Add("パトリシア")
        ColumnCombo0.Items.Add("ハナウタ")
        ColumnCombo0.Items.Add("ハヤト")
        ColumnCombo0.Items.Add("バレル")
        ColumnCombo0.Items.Add("ハンク")
        ColumnCombo0.Items.Add("ハンゾー")
        ColumnCombo0.Items.Add("ピーター")
        ColumnCombo0.Items.Add("ピート")
        ColumnCombo0.Items.Add("ピコ")
        ColumnCombo0.Items.Add("ヒナタ")
        ColumnCombo0.Items.Add("ピュア")
        ColumnCombo0.Items.Add("ヒョウ")
        ColumnCombo0.Items.Add("ビリー")
        ColumnCombo0.Items.Add("ファー")
        ColumnCombo0.Items.Add("フェルミ")
        ColumnCombo0.Items.Add("フランネル")
        ColumnCombo0.Items.Add("ブルース")
        ColumnCombo0.Items.Add("ブレイク")
        ColumnCombo0.Items.Add("ベル")
        ColumnCombo0.Items.Add("ヘルガ")
        ColumnCombo0.Items.Add("ベルベット")
        ColumnCombo0.Items.Add("ベロア")
        ColumnCombo0.Items.Add("ベンケイ")
        ColumnCombo0.Items.Add("ボーイ")
        ColumnCombo0.Items.Add("ボギー")
        ColumnCombo0.Items.Add("ポチ")
        ColumnCombo0.Items.Add("ホリー")
        ColumnCombo0.Items.Add("ポルカ")
        ColumnCombo0.Items.Add("ポルポ")
        ColumnCombo0.Items.Add("ホルン")
        ColumnCombo0.Items.Add("ボン")
        ColumnCombo0.Items.Add("ボンド")
        ColumnCombo0.Items.Add("マイク")
        ColumnCombo0.Items.Add("マギー")
        ColumnCombo0.Items.Add("マサムネ")
        ColumnCombo0.Items.Add("マック")
        ColumnCombo0.Items.Add("マルコ")
        ColumnCombo0.Items.Add("ミイ")
        ColumnCombo0.Items.Add("ミーシャ")
        ColumnCombo0.Items.Add("ミギャ")
        ColumnCombo0.Items.Add("ミコ")
        ColumnCombo0.Items.Add("ミスティ")
        ColumnCombo0.Items.Add("ミニー")
        ColumnCombo0.Items.Add("ミロ")
        ColumnCombo0.Items.Add("ムサシ")
        ColumnCombo0.Items.Add("メルル")
        ColumnCombo0.Items.Add("モスリン")
        ColumnCombo0.Items.Add("モモ")
        ColumnCombo0.Items.Add("モリー")
        ColumnCombo0.Items.Add("モンメ")
        ColumnCombo0.Items.Add("ヨシツネ")
        ColumnCombo0.Items.Add("ラッカー")
        ColumnCombo0.Items.Add("ラッシュ")
        ColumnCombo0.Items.Add("ラッテ")
        ColumnCombo0.Items.Add("ラフィエル")
        ColumnCombo0.Items.Add("ランマル")
        ColumnCombo0.Items.Add("リュウ")
        ColumnCombo0.Items.Add("リュート")
        ColumnCombo0.Items.Add("リリー")
        ColumnCombo0.Items.Add("リン")
        ColumnCombo0.Items.Add("ルーシー")
        ColumnCombo0.Items.Add("ルンバ")
        ColumnCombo0.Items.Add("レイ")
        ColumnCombo0.Items.Add("レオン")
        ColumnCombo0.Items.Add("レミー")
        ColumnCombo0.Items.Add("ローラ")
        ColumnCombo0.Items.Add("ロッキー")
        ColumnCombo0.Items.Add("ロック")
        ColumnCombo0.Items.Add("ロボ")
        ColumnCombo0.Items.Add("ロン")
        ColumnCombo0.Items.Add("ワトソン")

        '列２＝LV
        Dim ColumnCombo1 As New DataGridViewComboBoxColumn()

        ' Levels are listed from highest to lowest, so an entry's index is 9 minus its level. For
        ' example, LV9 is index 0, LV1 is index 8, and 不在 is the tenth entry at index 9.
        ColumnCombo1.Items.Add("LV9")
        ' The items are strings such as "LV9". A numeric level has to be turned into this text, or
        ' mapped through its index, before it can be stored in a cell of this column.
        ColumnCombo1.Items.Add("LV8")
        ColumnCombo1.Items.Add("LV7")
        ColumnCombo1.Items.Add("LV6")
        ColumnCombo1.Items.Add("LV5")
        ColumnCombo1.Items.Add("LV4")
        ColumnCombo1.Items.Add("LV3")
        ColumnCombo1.Items.Add("LV2")
        ColumnCombo1.Items.Add("LV1")
        ColumnCombo1.Items.Add("不在")

        '列３＝★数
        Dim ColumnCombo2 As New DataGridViewComboBoxColumn()

        ' Here the index equals the star count. For example, ★×3 is index 3.
        ColumnCombo2.Items.Add("★×0")
        ' Seven entries cover zero to six stars. There is no entry for seven or more, so such a
        ' value has no matching item in this column.
        ColumnCombo2.Items.Add("★×1")
        ColumnCombo2.Items.Add("★×2")
        ColumnCombo2.Items.Add("★×3")
        ColumnCombo2.Items.Add("★×4")
        ColumnCombo2.Items.Add("★×5")
        ColumnCombo2.Items.Add("★×6")

        '列４＝スキルA
        Dim ColumnCombo3 As New DataGridViewComboBoxColumn()

        ' This is the same 49-skill list as ComboBoxKitchenSkill, filled separately, so changes
        ' must be made to both.
        ColumnCombo3.Items.Add("ネコの暴れ撃ち")
        ' Skill A takes indices 0 to 48 in the same order as ComboBoxKitchenSkill. For example,
        ' index 46 is 招きネコの金運 in both.
        ColumnCombo3.Items.Add("ネコの医療術")
        ColumnCombo3.Items.Add("ネコの運搬の超人")
        ColumnCombo3.Items.Add("ネコの運搬の鉄人")
        ColumnCombo3.Items.Add("ネコの起上がり術【小】")
        ColumnCombo3.Items.Add("ネコの起上がり術【大】")
        ColumnCombo3.Items.Add("ネコのおまけ術")
        ColumnCombo3.Items.Add("ネコの解体術【小】")
        ColumnCombo3.Items.Add("ネコの解体術【大】")
        ColumnCombo3.Items.Add("ネコの解体の鉄人")
        ColumnCombo3.Items.Add("ネコの火事場力")
        ColumnCombo3.Items.Add("ネコの火薬術")
        ColumnCombo3.Items.Add("ネコのカリスマ")
        ColumnCombo3.Items.Add("ネコの換算術")
        ColumnCombo3.Items.Add("ネコの気球召喚術")
        ColumnCombo3.Items.Add("ネコのKO術")
        ColumnCombo3.Items.Add("ネコの拳闘術")
        ColumnCombo3.Items.Add("ネコの道具倹約術")
        ColumnCombo3.Items.Add("ネコの工事術")
        ColumnCombo3.Items.Add("ネコの交渉術")
        ColumnCombo3.Items.Add("ネコのゴリ押し術")
        ColumnCombo3.Items.Add("ネコの採取術")
        ColumnCombo3.Items.Add("ネコの射撃術")
        ColumnCombo3.Items.Add("ネコの蹴脚術")
        ColumnCombo3.Items.Add("ネコの食事術")
        ColumnCombo3.Items.Add("ネコの吹奏術")
        ColumnCombo3.Items.Add("ネコの体術【小】")
        ColumnCombo3.Items.Add("ネコの体術【大】")
        ColumnCombo3.Items.Add("ネコの胆力")
        ColumnCombo3.Items.Add("ネコの着地術")
        ColumnCombo3.Items.Add("ネコの調合術【小】")
        ColumnCombo3.Items.Add("ネコの調合術【大】")
        ColumnCombo3.Items.Add("ネコの調理術")
        ColumnCombo3.Items.Add("ネコのツタ登りの超人")
        ColumnCombo3.Items.Add("ネコのツタ登りの鉄人")
        ColumnCombo3.Items.Add("ネコの逃走術")
        ColumnCombo3.Items.Add("ネコの投擲術")
        ColumnCombo3.Items.Add("ネコの特殊攻撃術")
        ColumnCombo3.Items.Add("ネコの鈍器殴打")
        ColumnCombo3.Items.Add("ネコのはじかれ上手")
        ColumnCombo3.Items.Add("ネコの秘境探索術")
        ColumnCombo3.Items.Add("ネコの拾い物術")
        ColumnCombo3.Items.Add("ネコの舞踏術")
        ColumnCombo3.Items.Add("ネコの防御術【小】")
        ColumnCombo3.Items.Add("ネコの防御術【大】")
        ColumnCombo3.Items.Add("ネコの弱いの来い！")
        ColumnCombo3.Items.Add("招きネコの金運")
        ColumnCombo3.Items.Add("招きネコの激運")
        ColumnCombo3.Items.Add("招きネコの幸運")

        '列５=スキルB・列６＝スキルC
        Dim ColumnCombo4 As DataGridViewComboBoxColumn
        ' These two variables are declared without New. Each one gets its column from the Clone
        ' calls below instead of from a constructor.
        Dim ColumnCombo5 As DataGridViewComboBoxColumn
        ' The clones take ColumnCombo3's item list as it stands at this point, so skills B and C
        ' offer the same choices as skill A. They are made before ColumnCombo3 gets its header,
        ' display style and drop-down width, so those settings are repeated below for each clone.
        ' A skill added to ColumnCombo3 after this line would not reach B or C.
        ColumnCombo4 = ColumnCombo3.Clone
        ' Clone is declared to return Object, so assigning its result to a
        ' DataGridViewComboBoxColumn variable relies on VB's implicit narrowing conversion. Each
        ' call yields a separate column object. This matters because adding the same column object
        ' to a grid a second time throws InvalidOperationException.
        ColumnCombo5 = ColumnCombo3.Clone

        '列７～10＝型判定項目
        Dim ColumnTextbox0 As New DataGridViewTextBoxColumn()
        ' The four text columns have no item list, so their cells accept any string. Once added
        ' below, they become grid columns 6 to 9.
        Dim ColumnTextbox1 As New DataGridViewTextBoxColumn()
        Dim ColumnTextbox2 As New DataGridViewTextBoxColumn()
        Dim ColumnTextbox3 As New DataGridViewTextBoxColumn()

        ' The table has five rows and no columns of its own, so binding adds no columns to the
        ' grid. The rows fix the grid at five lines, and the ten columns added below are the only
        ' ones it shows.
        Dim DT As New DataTable()
        ' DTRow is reused on every pass. NewRow creates a fresh row each time, so the five rows
        ' are distinct objects.
        Dim DTRow As DataRow
        ' 0 To 4 includes both ends, which gives five passes and five rows.
        For i As Integer = 0 To 4
            DTRow = DT.NewRow()
            ' NewRow only builds a row that matches the table's schema. The row joins the table,
            ' and later the grid, only through Rows.Add.
            DT.Rows.Add(DTRow)
        Next

        '列追加
        DataGridViewKitchenMovementProbability.Columns.Add(ColumnCombo0)
        ' The order of these Add calls fixes each column's index: 名前 is 0, LV is 1, ★数 is 2,
        ' skills A to C are 3 to 5, and the four text columns are 6 to 9. The width block below
        ' refers to columns by these numbers, so reordering these calls would move each width onto
        ' a different column.
        DataGridViewKitchenMovementProbability.Columns.Add(ColumnCombo1)
        DataGridViewKitchenMovementProbability.Columns.Add(ColumnCombo2)
        DataGridViewKitchenMovementProbability.Columns.Add(ColumnCombo3)
        DataGridViewKitchenMovementProbability.Columns.Add(ColumnCombo4)
        DataGridViewKitchenMovementProbability.Columns.Add(ColumnCombo5)
        DataGridViewKitchenMovementProbability.Columns.Add(ColumnTextbox0)
        DataGridViewKitchenMovementProbability.Columns.Add(ColumnTextbox1)
        DataGridViewKitchenMovementProbability.Columns.Add(ColumnTextbox2)
        ' ColumnTextbox3 is the tenth and last column, at index 9.
        DataGridViewKitchenMovementProbability.Columns.Add(ColumnTextbox3)

        'ヘッダーテキスト設定
        ColumnCombo0.HeaderText = "名前"
        ' The headers are set after the columns are already in the grid. The grid holds these same
        ' column objects, so the new text shows without adding the columns again.
        ColumnCombo1.HeaderText = "LV"
        ColumnCombo2.HeaderText = "★数"
        ColumnCombo3.HeaderText = "スキルA"
        ColumnCombo4.HeaderText = "スキルB"
        ColumnCombo5.HeaderText = "スキルC"
        ColumnTextbox0.HeaderText = "型"
        ColumnTextbox1.HeaderText = "A"
        ColumnTextbox2.HeaderText = "B"
        ColumnTextbox3.HeaderText = "C"

        'カラム幅変更
        DataGridViewKitchenMovementProbability.Columns.Item(0).Width = 50
        ' Widths are in pixels. The name column at index 0 is 50 wide, half the width of its
        ' 100-pixel drop-down list, so a long name may be cut off in the cell but has more room
        ' once the list is open.
        DataGridViewKitchenMovementProbability.Columns.Item(1).Width = 30
        DataGridViewKitchenMovementProbability.Columns.Item(2).Width = 35
        DataGridViewKitchenMovementProbability.Columns.Item(3).Width = 100
        DataGridViewKitchenMovementProbability.Columns.Item(4).Width = 100
        DataGridViewKitchenMovementProbability.Columns.Item(5).Width = 100
        ' Index 6 is 型 at 40 pixels. The single-letter A, B and C columns at indices 7 to 9 get 25
        ' pixels each.
        DataGridViewKitchenMovementProbability.Columns.Item(6).Width = 40
        DataGridViewKitchenMovementProbability.Columns.Item(7).Width = 25
        DataGridViewKitchenMovementProbability.Columns.Item(8).Width = 25
        DataGridViewKitchenMovementProbability.Columns.Item(9).Width = 25

        'データソースを設定
        DataGridViewKitchenMovementProbability.DataSource = DT
        ' With adding rows turned off, the grid has no blank new-row line, so the row count stays
        ' at the table's five.
        DataGridViewKitchenMovementProbability.AllowUserToAddRows = False
        ' Users cannot drag row heights. This method does not change AllowUserToResizeColumns, so
        ' whether the widths set above can be dragged depends on that property's existing value.
        DataGridViewKitchenMovementProbability.AllowUserToResizeRows = False

        ' The drop-down button appears only in the current cell, which keeps the narrow columns
        ' readable. The other cells show plain text.
        ColumnCombo0.DisplayStyleForCurrentCellOnly = True
        ' These settings are made after DataSource is assigned. They act on the column objects
        ' already in the grid, because the grid holds those same objects.
        ColumnCombo1.DisplayStyleForCurrentCellOnly = True
        ColumnCombo2.DisplayStyleForCurrentCellOnly = True
        ColumnCombo3.DisplayStyleForCurrentCellOnly = True
        ColumnCombo4.DisplayStyleForCurrentCellOnly = True
        ColumnCombo5.DisplayStyleForCurrentCellOnly = True

        ' Ten visible items lets the LV list show all ten entries without scrolling. The star list
        ' has only seven, so it never scrolls either.
        ColumnCombo1.MaxDropDownItems = 10
        ' The name and skill columns get no limit here. Their 193-name and 49-skill lists
        ' therefore open with the control's default number of visible items and scroll.
        ColumnCombo2.MaxDropDownItems = 10

        '幅調整
        ColumnCombo0.DropDownWidth = 100
        ' Drop-down widths are in pixels and can be larger than the column width. The name list
        ' opens at 100 pixels against a 50-pixel column, and the LV and star lists open at 50
        ' against columns of 30 and 35.
        ColumnCombo1.DropDownWidth = 50
        ColumnCombo2.DropDownWidth = 50
        ColumnCombo3.DropDownWidth = 140
        ColumnCombo4.DropDownWidth = 140
        ' Each skill list opens 140 pixels wide, 40 more than its 100-pixel column, which gives
        ' longer skill names more room while the list is open. This is the last column setting
        ' before the kitchen load call below.
        ColumnCombo5.DropDownWidth = 140

        ' The saved kitchen set is loaded last, after the grid has its ten columns, their item
        ' lists and its five rows. Moving this call earlier would leave it with nothing to fill.
        ' Sender and e are Nothing here as well.
        Call ButtonKitchenLoad1_Click(Nothing, Nothing)
    End Sub

End Class
