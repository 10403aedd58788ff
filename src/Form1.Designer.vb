Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.TabPageUpdate = New System.Windows.Forms.TabPage()
		Me.Labelお問い合わせ = New System.Windows.Forms.Label()
		Me.ListBoxUpdate = New System.Windows.Forms.ListBox()
		Me.TabOtomo = New System.Windows.Forms.TabPage()
		Me.LinkLabelOtomoUse = New System.Windows.Forms.LinkLabel()
		Me.TextBoxOtomoGuardRate = New System.Windows.Forms.TextBox()
		Me.Labelガード確率 = New System.Windows.Forms.Label()
		Me.ComboBoxOtomoName = New System.Windows.Forms.ComboBox()
		Me.ButtonOtomoDelete = New System.Windows.Forms.Button()
		Me.ButtonOtomoSave = New System.Windows.Forms.Button()
		Me.Label計算結果の保存 = New System.Windows.Forms.Label()
		Me.ListBoxOtomoLoad = New System.Windows.Forms.ListBox()
		Me.TextBoxOtomoBigBombDamage = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoSmallBombDamage = New System.Windows.Forms.TextBox()
		Me.Label大タル爆弾 = New System.Windows.Forms.Label()
		Me.Label小タル爆弾 = New System.Windows.Forms.Label()
		Me.ButtonOtomoCalculation = New System.Windows.Forms.Button()
		Me.TextBoxOtomoCriticalDamage = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoReceivingDamage = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoElementalDamage = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoPhysicalDamage = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoTotalDamage = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoRecoveryFullTime = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoRecoveryTime = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoHitpointEscape = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoKireaji = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoHitpoint = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoDefenceValue = New System.Windows.Forms.TextBox()
		Me.TextBoxOtomoAttackValue = New System.Windows.Forms.TextBox()
		Me.Label総合ダメージ受 = New System.Windows.Forms.Label()
		Me.Labelオトモが受けるダメージ = New System.Windows.Forms.Label()
		Me.Label属性ダメージ = New System.Windows.Forms.Label()
		Me.Label会心攻撃時 = New System.Windows.Forms.Label()
		Me.Label物理ダメージ = New System.Windows.Forms.Label()
		Me.Label総合ダメージ = New System.Windows.Forms.Label()
		Me.Labelオトモが与えるダメージ = New System.Windows.Forms.Label()
		Me.Label最短復帰時間力 = New System.Windows.Forms.Label()
		Me.Label最短復帰時間自主 = New System.Windows.Forms.Label()
		Me.Label自主撤退体力 = New System.Windows.Forms.Label()
		Me.NumericUpDownOtomoMonsterAction = New System.Windows.Forms.NumericUpDown()
		Me.Label攻撃アクション = New System.Windows.Forms.Label()
		Me.NumericUpDownOtomoPhysicalDamageRate = New System.Windows.Forms.NumericUpDown()
		Me.NumericUpDownOtomoElementalDamageRate = New System.Windows.Forms.NumericUpDown()
		Me.Label肉質属性 = New System.Windows.Forms.Label()
		Me.Label肉質物理 = New System.Windows.Forms.Label()
		Me.ComboBoxOtomoQuestLV = New System.Windows.Forms.ComboBox()
		Me.LabelクエストLV = New System.Windows.Forms.Label()
		Me.Labelモンスター情報の入力 = New System.Windows.Forms.Label()
		Me.Label算出されたオトモの能力 = New System.Windows.Forms.Label()
		Me.Label切れ味 = New System.Windows.Forms.Label()
		Me.Label体力 = New System.Windows.Forms.Label()
		Me.Label守備力 = New System.Windows.Forms.Label()
		Me.Label攻撃力 = New System.Windows.Forms.Label()
		Me.Label関連スキルの有無 = New System.Windows.Forms.Label()
		Me.CheckedListBoxOtomoSkills = New System.Windows.Forms.CheckedListBox()
		Me.NumericUpDownOtomoLV = New System.Windows.Forms.NumericUpDown()
		Me.ComboBoxOtomoCharacter = New System.Windows.Forms.ComboBox()
		Me.ComboBoxOtomoType = New System.Windows.Forms.ComboBox()
		Me.Label性格 = New System.Windows.Forms.Label()
		Me.Label攻防タイプの選択 = New System.Windows.Forms.Label()
		Me.Labelなつき度 = New System.Windows.Forms.Label()
		Me.Label基本情報の入力 = New System.Windows.Forms.Label()
		Me.LabelオトモLV = New System.Windows.Forms.Label()
		Me.ComboBoxOtomoNatsuki = New System.Windows.Forms.ComboBox()
		Me.TabAll = New System.Windows.Forms.TabControl()
		Me.TabKitchen = New System.Windows.Forms.TabPage()
		Me.ButtonKitchenLoad3 = New System.Windows.Forms.Button()
		Me.ButtonKitchenSave3 = New System.Windows.Forms.Button()
		Me.ButtonKitchenLoad2 = New System.Windows.Forms.Button()
		Me.ButtonKitchenSave2 = New System.Windows.Forms.Button()
		Me.DataGridViewKitchenIngredientPair = New System.Windows.Forms.DataGridView()
		Me.LinkLabelKitchenWord6 = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelKitchenWord5 = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelKitchenWord4 = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelKitchenWord3 = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelKitchenWord2 = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelKitchenWord1 = New System.Windows.Forms.LinkLabel()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.ButtonKitchenLoad1 = New System.Windows.Forms.Button()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.TextBoxKitchenMovementProbabilityChecked = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.CheckedListBoxKitchenMovementProbability = New System.Windows.Forms.CheckedListBox()
		Me.ButtonKitchenSave1 = New System.Windows.Forms.Button()
		Me.DataGridViewKitchenMovementProbability = New System.Windows.Forms.DataGridView()
		Me.Labelキッチンスキル発動率計算表 = New System.Windows.Forms.Label()
		Me.TextBoxKitchenMovementRate = New System.Windows.Forms.TextBox()
		Me.Label発動確率の最高値 = New System.Windows.Forms.Label()
		Me.DataGridViewKitchenSkillPair = New System.Windows.Forms.DataGridView()
		Me.ComboBoxKitchenSkill = New System.Windows.Forms.ComboBox()
		Me.Labelキッチンスキル組み合わせ表選択確率順 = New System.Windows.Forms.Label()
		Me.Label食事効果調査表逆引き = New System.Windows.Forms.Label()
		Me.TextBoxKitchenStarNumber = New System.Windows.Forms.TextBox()
		Me.Label星数の最高値 = New System.Windows.Forms.Label()
		Me.TextBoxKitchenDietaryEffect = New System.Windows.Forms.TextBox()
		Me.Label食事効果 = New System.Windows.Forms.Label()
		Me.ComboBoxKitchenIngredientPair = New System.Windows.Forms.ComboBox()
		Me.Label食材組み合わせ = New System.Windows.Forms.Label()
		Me.Label食事係の数 = New System.Windows.Forms.Label()
		Me.NumericUpDownKitchenAmount = New System.Windows.Forms.NumericUpDown()
		Me.Label食事効果調査表 = New System.Windows.Forms.Label()
		Me.ComboBoxKitchenDietaryEffect = New System.Windows.Forms.ComboBox()
		Me.TabPageUpdate.SuspendLayout()
		Me.TabOtomo.SuspendLayout()
		CType(Me.NumericUpDownOtomoMonsterAction, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NumericUpDownOtomoPhysicalDamageRate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NumericUpDownOtomoElementalDamageRate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NumericUpDownOtomoLV, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabAll.SuspendLayout()
		Me.TabKitchen.SuspendLayout()
		CType(Me.DataGridViewKitchenIngredientPair, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataGridViewKitchenMovementProbability, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataGridViewKitchenSkillPair, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NumericUpDownKitchenAmount, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'TabPageUpdate
		Me.TabPageUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.TabPageUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.TabPageUpdate.Controls.Add(Me.Labelお問い合わせ)
		Me.TabPageUpdate.Controls.Add(Me.ListBoxUpdate)
		Me.TabPageUpdate.Location = New System.Drawing.Point(4, 22)
		Me.TabPageUpdate.Name = "TabPageUpdate"
		Me.TabPageUpdate.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPageUpdate.Size = New System.Drawing.Size(627, 592)
		Me.TabPageUpdate.TabIndex = 2
		Me.TabPageUpdate.Text = "更新履歴"
		'Labelお問い合わせ
		Me.Labelお問い合わせ.AutoSize = True
		Me.Labelお問い合わせ.Location = New System.Drawing.Point(8, 125)
		Me.Labelお問い合わせ.Name = "Labelお問い合わせ"
		Me.Labelお問い合わせ.Size = New System.Drawing.Size(341, 60)
		Me.Labelお問い合わせ.TabIndex = 1
		Me.Labelお問い合わせ.Text = "■お問い合わせ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・ご意見・ご要望・バグ等がありましたら、2ch当該スレまでご報告下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "■今後の予定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・特になし"
		'ListBoxUpdate
		Me.ListBoxUpdate.FormattingEnabled = True
		Me.ListBoxUpdate.ItemHeight = 12
		Me.ListBoxUpdate.Location = New System.Drawing.Point(0, 0)
		Me.ListBoxUpdate.Name = "ListBoxUpdate"
		Me.ListBoxUpdate.Size = New System.Drawing.Size(627, 112)
		Me.ListBoxUpdate.TabIndex = 0
		'TabOtomo
		Me.TabOtomo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
		Me.TabOtomo.Controls.Add(Me.LinkLabelOtomoUse)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoGuardRate)
		Me.TabOtomo.Controls.Add(Me.Labelガード確率)
		Me.TabOtomo.Controls.Add(Me.ComboBoxOtomoName)
		Me.TabOtomo.Controls.Add(Me.ButtonOtomoDelete)
		Me.TabOtomo.Controls.Add(Me.ButtonOtomoSave)
		Me.TabOtomo.Controls.Add(Me.Label計算結果の保存)
		Me.TabOtomo.Controls.Add(Me.ListBoxOtomoLoad)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoBigBombDamage)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoSmallBombDamage)
		Me.TabOtomo.Controls.Add(Me.Label大タル爆弾)
		Me.TabOtomo.Controls.Add(Me.Label小タル爆弾)
		Me.TabOtomo.Controls.Add(Me.ButtonOtomoCalculation)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoCriticalDamage)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoReceivingDamage)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoElementalDamage)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoPhysicalDamage)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoTotalDamage)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoRecoveryFullTime)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoRecoveryTime)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoHitpointEscape)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoKireaji)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoHitpoint)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoDefenceValue)
		Me.TabOtomo.Controls.Add(Me.TextBoxOtomoAttackValue)
		Me.TabOtomo.Controls.Add(Me.Label総合ダメージ受)
		Me.TabOtomo.Controls.Add(Me.Labelオトモが受けるダメージ)
		Me.TabOtomo.Controls.Add(Me.Label属性ダメージ)
		Me.TabOtomo.Controls.Add(Me.Label会心攻撃時)
		Me.TabOtomo.Controls.Add(Me.Label物理ダメージ)
		Me.TabOtomo.Controls.Add(Me.Label総合ダメージ)
		Me.TabOtomo.Controls.Add(Me.Labelオトモが与えるダメージ)
		Me.TabOtomo.Controls.Add(Me.Label最短復帰時間力)
		Me.TabOtomo.Controls.Add(Me.Label最短復帰時間自主)
		Me.TabOtomo.Controls.Add(Me.Label自主撤退体力)
		Me.TabOtomo.Controls.Add(Me.NumericUpDownOtomoMonsterAction)
		Me.TabOtomo.Controls.Add(Me.Label攻撃アクション)
		Me.TabOtomo.Controls.Add(Me.NumericUpDownOtomoPhysicalDamageRate)
		Me.TabOtomo.Controls.Add(Me.NumericUpDownOtomoElementalDamageRate)
		Me.TabOtomo.Controls.Add(Me.Label肉質属性)
		Me.TabOtomo.Controls.Add(Me.Label肉質物理)
		Me.TabOtomo.Controls.Add(Me.ComboBoxOtomoQuestLV)
		Me.TabOtomo.Controls.Add(Me.LabelクエストLV)
		Me.TabOtomo.Controls.Add(Me.Labelモンスター情報の入力)
		Me.TabOtomo.Controls.Add(Me.Label算出されたオトモの能力)
		Me.TabOtomo.Controls.Add(Me.Label切れ味)
		Me.TabOtomo.Controls.Add(Me.Label体力)
		Me.TabOtomo.Controls.Add(Me.Label守備力)
		Me.TabOtomo.Controls.Add(Me.Label攻撃力)
		Me.TabOtomo.Controls.Add(Me.Label関連スキルの有無)
		Me.TabOtomo.Controls.Add(Me.CheckedListBoxOtomoSkills)
		Me.TabOtomo.Controls.Add(Me.NumericUpDownOtomoLV)
		Me.TabOtomo.Controls.Add(Me.ComboBoxOtomoCharacter)
		Me.TabOtomo.Controls.Add(Me.ComboBoxOtomoType)
		Me.TabOtomo.Controls.Add(Me.Label性格)
		Me.TabOtomo.Controls.Add(Me.Label攻防タイプの選択)
		Me.TabOtomo.Controls.Add(Me.Labelなつき度)
		Me.TabOtomo.Controls.Add(Me.Label基本情報の入力)
		Me.TabOtomo.Controls.Add(Me.LabelオトモLV)
		Me.TabOtomo.Controls.Add(Me.ComboBoxOtomoNatsuki)
		Me.TabOtomo.Location = New System.Drawing.Point(4, 22)
		Me.TabOtomo.Name = "TabOtomo"
		Me.TabOtomo.Padding = New System.Windows.Forms.Padding(3)
		Me.TabOtomo.Size = New System.Drawing.Size(627, 592)
		Me.TabOtomo.TabIndex = 0
		Me.TabOtomo.Text = "オトモ"
		Me.TabOtomo.UseVisualStyleBackColor = True
		'LinkLabelOtomoUse
		Me.LinkLabelOtomoUse.AutoSize = True
		Me.LinkLabelOtomoUse.Location = New System.Drawing.Point(472, 560)
		Me.LinkLabelOtomoUse.Name = "LinkLabelOtomoUse"
		Me.LinkLabelOtomoUse.Size = New System.Drawing.Size(136, 12)
		Me.LinkLabelOtomoUse.TabIndex = 78
		Me.LinkLabelOtomoUse.TabStop = True
		Me.LinkLabelOtomoUse.Text = "オトモダメージ計算の使い方"
		'TextBoxOtomoGuardRate
		Me.TextBoxOtomoGuardRate.Location = New System.Drawing.Point(125, 457)
		Me.TextBoxOtomoGuardRate.Name = "TextBoxOtomoGuardRate"
		Me.TextBoxOtomoGuardRate.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoGuardRate.TabIndex = 77
		Me.TextBoxOtomoGuardRate.Text = "TextBoxOtomoGuardRate"
		'Labelガード確率
		Me.Labelガード確率.AutoSize = True
		Me.Labelガード確率.Location = New System.Drawing.Point(40, 460)
		Me.Labelガード確率.Name = "Labelガード確率"
		Me.Labelガード確率.Size = New System.Drawing.Size(58, 12)
		Me.Labelガード確率.TabIndex = 76
		Me.Labelガード確率.Text = "ガード確率"
		'ComboBoxOtomoName
		Me.ComboBoxOtomoName.FormattingEnabled = True
		Me.ComboBoxOtomoName.Location = New System.Drawing.Point(470, 406)
		Me.ComboBoxOtomoName.Name = "ComboBoxOtomoName"
		Me.ComboBoxOtomoName.Size = New System.Drawing.Size(139, 20)
		Me.ComboBoxOtomoName.TabIndex = 75
		Me.ComboBoxOtomoName.Text = "ComboBoxOtomoName"
		'ButtonOtomoDelete
		Me.ButtonOtomoDelete.Enabled = False
		Me.ButtonOtomoDelete.Location = New System.Drawing.Point(543, 382)
		Me.ButtonOtomoDelete.Name = "ButtonOtomoDelete"
		Me.ButtonOtomoDelete.Size = New System.Drawing.Size(65, 22)
		Me.ButtonOtomoDelete.TabIndex = 74
		Me.ButtonOtomoDelete.Text = "削除"
		Me.ButtonOtomoDelete.UseVisualStyleBackColor = True
		'ButtonOtomoSave
		Me.ButtonOtomoSave.Location = New System.Drawing.Point(470, 382)
		Me.ButtonOtomoSave.Name = "ButtonOtomoSave"
		Me.ButtonOtomoSave.Size = New System.Drawing.Size(65, 22)
		Me.ButtonOtomoSave.TabIndex = 73
		Me.ButtonOtomoSave.Text = "保存"
		Me.ButtonOtomoSave.UseVisualStyleBackColor = True
		'Label計算結果の保存
		Me.Label計算結果の保存.AutoSize = True
		Me.Label計算結果の保存.Location = New System.Drawing.Point(322, 363)
		Me.Label計算結果の保存.Name = "Label計算結果の保存"
		Me.Label計算結果の保存.Size = New System.Drawing.Size(99, 12)
		Me.Label計算結果の保存.TabIndex = 72
		Me.Label計算結果の保存.Text = "■計算結果の保存"
		'ListBoxOtomoLoad
		Me.ListBoxOtomoLoad.FormattingEnabled = True
		Me.ListBoxOtomoLoad.ItemHeight = 12
		Me.ListBoxOtomoLoad.Location = New System.Drawing.Point(324, 430)
		Me.ListBoxOtomoLoad.Name = "ListBoxOtomoLoad"
		Me.ListBoxOtomoLoad.Size = New System.Drawing.Size(284, 124)
		Me.ListBoxOtomoLoad.TabIndex = 71
		'TextBoxOtomoBigBombDamage
		Me.TextBoxOtomoBigBombDamage.Location = New System.Drawing.Point(435, 277)
		Me.TextBoxOtomoBigBombDamage.Name = "TextBoxOtomoBigBombDamage"
		Me.TextBoxOtomoBigBombDamage.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoBigBombDamage.TabIndex = 70
		Me.TextBoxOtomoBigBombDamage.Text = "TextBoxOtomoBigBombDamage"
		'TextBoxOtomoSmallBombDamage
		Me.TextBoxOtomoSmallBombDamage.Location = New System.Drawing.Point(435, 252)
		Me.TextBoxOtomoSmallBombDamage.Name = "TextBoxOtomoSmallBombDamage"
		Me.TextBoxOtomoSmallBombDamage.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoSmallBombDamage.TabIndex = 69
		Me.TextBoxOtomoSmallBombDamage.Text = "TextBoxOtomoSmallBombDamage"
		'Label大タル爆弾
		Me.Label大タル爆弾.AutoSize = True
		Me.Label大タル爆弾.Location = New System.Drawing.Point(351, 280)
		Me.Label大タル爆弾.Name = "Label大タル爆弾"
		Me.Label大タル爆弾.Size = New System.Drawing.Size(59, 12)
		Me.Label大タル爆弾.TabIndex = 68
		Me.Label大タル爆弾.Text = "大タル爆弾"
		'Label小タル爆弾
		Me.Label小タル爆弾.AutoSize = True
		Me.Label小タル爆弾.Location = New System.Drawing.Point(351, 255)
		Me.Label小タル爆弾.Name = "Label小タル爆弾"
		Me.Label小タル爆弾.Size = New System.Drawing.Size(59, 12)
		Me.Label小タル爆弾.TabIndex = 67
		Me.Label小タル爆弾.Text = "小タル爆弾"
		'ButtonOtomoCalculation
		Me.ButtonOtomoCalculation.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ButtonOtomoCalculation.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ButtonOtomoCalculation.Location = New System.Drawing.Point(324, 382)
		Me.ButtonOtomoCalculation.Name = "ButtonOtomoCalculation"
		Me.ButtonOtomoCalculation.Size = New System.Drawing.Size(140, 44)
		Me.ButtonOtomoCalculation.TabIndex = 66
		Me.ButtonOtomoCalculation.Text = "計　算"
		Me.ButtonOtomoCalculation.UseVisualStyleBackColor = True
		'TextBoxOtomoCriticalDamage
		Me.TextBoxOtomoCriticalDamage.Location = New System.Drawing.Point(435, 203)
		Me.TextBoxOtomoCriticalDamage.Name = "TextBoxOtomoCriticalDamage"
		Me.TextBoxOtomoCriticalDamage.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoCriticalDamage.TabIndex = 65
		Me.TextBoxOtomoCriticalDamage.Text = "TextBoxOtomoCriticalDamage"
		'TextBoxOtomoReceivingDamage
		Me.TextBoxOtomoReceivingDamage.Location = New System.Drawing.Point(436, 332)
		Me.TextBoxOtomoReceivingDamage.Name = "TextBoxOtomoReceivingDamage"
		Me.TextBoxOtomoReceivingDamage.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoReceivingDamage.TabIndex = 64
		Me.TextBoxOtomoReceivingDamage.Text = "TextBoxOtomoReceivingDamage"
		'TextBoxOtomoElementalDamage
		Me.TextBoxOtomoElementalDamage.Location = New System.Drawing.Point(435, 228)
		Me.TextBoxOtomoElementalDamage.Name = "TextBoxOtomoElementalDamage"
		Me.TextBoxOtomoElementalDamage.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoElementalDamage.TabIndex = 61
		Me.TextBoxOtomoElementalDamage.Text = "TextBoxOtomoElementalDamage"
		'TextBoxOtomoPhysicalDamage
		Me.TextBoxOtomoPhysicalDamage.Location = New System.Drawing.Point(435, 178)
		Me.TextBoxOtomoPhysicalDamage.Name = "TextBoxOtomoPhysicalDamage"
		Me.TextBoxOtomoPhysicalDamage.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoPhysicalDamage.TabIndex = 59
		Me.TextBoxOtomoPhysicalDamage.Text = "TextBoxOtomoPhysicalDamage"
		'TextBoxOtomoTotalDamage
		Me.TextBoxOtomoTotalDamage.Location = New System.Drawing.Point(435, 153)
		Me.TextBoxOtomoTotalDamage.Name = "TextBoxOtomoTotalDamage"
		Me.TextBoxOtomoTotalDamage.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoTotalDamage.TabIndex = 58
		Me.TextBoxOtomoTotalDamage.Text = "TextBoxOtomoTotalDamage"
		'TextBoxOtomoRecoveryFullTime
		Me.TextBoxOtomoRecoveryFullTime.Location = New System.Drawing.Point(179, 557)
		Me.TextBoxOtomoRecoveryFullTime.Name = "TextBoxOtomoRecoveryFullTime"
		Me.TextBoxOtomoRecoveryFullTime.Size = New System.Drawing.Size(119, 19)
		Me.TextBoxOtomoRecoveryFullTime.TabIndex = 47
		Me.TextBoxOtomoRecoveryFullTime.Text = "TextBoxOtomoRecoveryFullTime"
		'TextBoxOtomoRecoveryTime
		Me.TextBoxOtomoRecoveryTime.Location = New System.Drawing.Point(179, 532)
		Me.TextBoxOtomoRecoveryTime.Name = "TextBoxOtomoRecoveryTime"
		Me.TextBoxOtomoRecoveryTime.Size = New System.Drawing.Size(119, 19)
		Me.TextBoxOtomoRecoveryTime.TabIndex = 45
		Me.TextBoxOtomoRecoveryTime.Text = "TextBoxOtomoRecoveryTime"
		'TextBoxOtomoHitpointEscape
		Me.TextBoxOtomoHitpointEscape.Location = New System.Drawing.Point(125, 507)
		Me.TextBoxOtomoHitpointEscape.Name = "TextBoxOtomoHitpointEscape"
		Me.TextBoxOtomoHitpointEscape.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoHitpointEscape.TabIndex = 43
		Me.TextBoxOtomoHitpointEscape.Text = "TextBoxOtomoHitpointEscape"
		'TextBoxOtomoKireaji
		Me.TextBoxOtomoKireaji.Location = New System.Drawing.Point(125, 432)
		Me.TextBoxOtomoKireaji.Name = "TextBoxOtomoKireaji"
		Me.TextBoxOtomoKireaji.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoKireaji.TabIndex = 19
		Me.TextBoxOtomoKireaji.Text = "TextBoxOtomoKireaji"
		'TextBoxOtomoHitpoint
		Me.TextBoxOtomoHitpoint.Location = New System.Drawing.Point(125, 482)
		Me.TextBoxOtomoHitpoint.Name = "TextBoxOtomoHitpoint"
		Me.TextBoxOtomoHitpoint.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoHitpoint.TabIndex = 17
		Me.TextBoxOtomoHitpoint.Text = "TextBoxOtomoHitpoint"
		'TextBoxOtomoDefenceValue
		Me.TextBoxOtomoDefenceValue.Location = New System.Drawing.Point(125, 407)
		Me.TextBoxOtomoDefenceValue.Name = "TextBoxOtomoDefenceValue"
		Me.TextBoxOtomoDefenceValue.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoDefenceValue.TabIndex = 15
		Me.TextBoxOtomoDefenceValue.Text = "TextBoxOtomoDefenceValue"
		'TextBoxOtomoAttackValue
		Me.TextBoxOtomoAttackValue.Location = New System.Drawing.Point(125, 382)
		Me.TextBoxOtomoAttackValue.Name = "TextBoxOtomoAttackValue"
		Me.TextBoxOtomoAttackValue.Size = New System.Drawing.Size(173, 19)
		Me.TextBoxOtomoAttackValue.TabIndex = 13
		Me.TextBoxOtomoAttackValue.Text = "TextBoxOtomoAttackValue"
		'Label総合ダメージ受
		Me.Label総合ダメージ受.AutoSize = True
		Me.Label総合ダメージ受.Location = New System.Drawing.Point(351, 335)
		Me.Label総合ダメージ受.Name = "Label総合ダメージ受"
		Me.Label総合ダメージ受.Size = New System.Drawing.Size(66, 12)
		Me.Label総合ダメージ受.TabIndex = 63
		Me.Label総合ダメージ受.Text = "総合ダメージ"
		'Labelオトモが受けるダメージ
		Me.Labelオトモが受けるダメージ.AutoSize = True
		Me.Labelオトモが受けるダメージ.Location = New System.Drawing.Point(322, 312)
		Me.Labelオトモが受けるダメージ.Name = "Labelオトモが受けるダメージ"
		Me.Labelオトモが受けるダメージ.Size = New System.Drawing.Size(121, 12)
		Me.Labelオトモが受けるダメージ.TabIndex = 62
		Me.Labelオトモが受けるダメージ.Text = "■オトモが受けるダメージ"
		'Label属性ダメージ
		Me.Label属性ダメージ.AutoSize = True
		Me.Label属性ダメージ.Location = New System.Drawing.Point(351, 231)
		Me.Label属性ダメージ.Name = "Label属性ダメージ"
		Me.Label属性ダメージ.Size = New System.Drawing.Size(66, 12)
		Me.Label属性ダメージ.TabIndex = 56
		Me.Label属性ダメージ.Text = "属性ダメージ"
		'Label会心攻撃時
		Me.Label会心攻撃時.AutoSize = True
		Me.Label会心攻撃時.Location = New System.Drawing.Point(351, 206)
		Me.Label会心攻撃時.Name = "Label会心攻撃時"
		Me.Label会心攻撃時.Size = New System.Drawing.Size(65, 12)
		Me.Label会心攻撃時.TabIndex = 53
		Me.Label会心攻撃時.Text = "会心攻撃時"
		'Label物理ダメージ
		Me.Label物理ダメージ.AutoSize = True
		Me.Label物理ダメージ.Location = New System.Drawing.Point(351, 181)
		Me.Label物理ダメージ.Name = "Label物理ダメージ"
		Me.Label物理ダメージ.Size = New System.Drawing.Size(66, 12)
		Me.Label物理ダメージ.TabIndex = 52
		Me.Label物理ダメージ.Text = "物理ダメージ"
		'Label総合ダメージ
		Me.Label総合ダメージ.AutoSize = True
		Me.Label総合ダメージ.Location = New System.Drawing.Point(351, 156)
		Me.Label総合ダメージ.Name = "Label総合ダメージ"
		Me.Label総合ダメージ.Size = New System.Drawing.Size(66, 12)
		Me.Label総合ダメージ.TabIndex = 50
		Me.Label総合ダメージ.Text = "総合ダメージ"
		'Labelオトモが与えるダメージ
		Me.Labelオトモが与えるダメージ.AutoSize = True
		Me.Labelオトモが与えるダメージ.Location = New System.Drawing.Point(322, 134)
		Me.Labelオトモが与えるダメージ.Name = "Labelオトモが与えるダメージ"
		Me.Labelオトモが与えるダメージ.Size = New System.Drawing.Size(152, 12)
		Me.Labelオトモが与えるダメージ.TabIndex = 49
		Me.Labelオトモが与えるダメージ.Text = "■オトモが与えるダメージ(目安)"
		'Label最短復帰時間力
		Me.Label最短復帰時間力.AutoSize = True
		Me.Label最短復帰時間力.Location = New System.Drawing.Point(40, 560)
		Me.Label最短復帰時間力.Name = "Label最短復帰時間力"
		Me.Label最短復帰時間力.Size = New System.Drawing.Size(139, 12)
		Me.Label最短復帰時間力.TabIndex = 48
		Me.Label最短復帰時間力.Text = "最短復帰時間(力尽きた時)"
		'Label最短復帰時間自主
		Me.Label最短復帰時間自主.AutoSize = True
		Me.Label最短復帰時間自主.Location = New System.Drawing.Point(40, 535)
		Me.Label最短復帰時間自主.Name = "Label最短復帰時間自主"
		Me.Label最短復帰時間自主.Size = New System.Drawing.Size(133, 12)
		Me.Label最短復帰時間自主.TabIndex = 46
		Me.Label最短復帰時間自主.Text = "最短復帰時間(自主撤退)"
		'Label自主撤退体力
		Me.Label自主撤退体力.AutoSize = True
		Me.Label自主撤退体力.Location = New System.Drawing.Point(40, 510)
		Me.Label自主撤退体力.Name = "Label自主撤退体力"
		Me.Label自主撤退体力.Size = New System.Drawing.Size(77, 12)
		Me.Label自主撤退体力.TabIndex = 44
		Me.Label自主撤退体力.Text = "自主撤退体力"
		'NumericUpDownOtomoMonsterAction
		Me.NumericUpDownOtomoMonsterAction.Increment = New Decimal(New Integer() {5, 0, 0, 0})
		Me.NumericUpDownOtomoMonsterAction.Location = New System.Drawing.Point(436, 107)
		Me.NumericUpDownOtomoMonsterAction.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
		Me.NumericUpDownOtomoMonsterAction.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
		Me.NumericUpDownOtomoMonsterAction.Name = "NumericUpDownOtomoMonsterAction"
		Me.NumericUpDownOtomoMonsterAction.Size = New System.Drawing.Size(173, 19)
		Me.NumericUpDownOtomoMonsterAction.TabIndex = 33
		Me.NumericUpDownOtomoMonsterAction.Value = New Decimal(New Integer() {5, 0, 0, 0})
		'Label攻撃アクション
		Me.Label攻撃アクション.AutoSize = True
		Me.Label攻撃アクション.Location = New System.Drawing.Point(351, 109)
		Me.Label攻撃アクション.Name = "Label攻撃アクション"
		Me.Label攻撃アクション.Size = New System.Drawing.Size(71, 12)
		Me.Label攻撃アクション.TabIndex = 32
		Me.Label攻撃アクション.Text = "攻撃アクション"
		'NumericUpDownOtomoPhysicalDamageRate
		Me.NumericUpDownOtomoPhysicalDamageRate.Increment = New Decimal(New Integer() {5, 0, 0, 0})
		Me.NumericUpDownOtomoPhysicalDamageRate.Location = New System.Drawing.Point(436, 57)
		Me.NumericUpDownOtomoPhysicalDamageRate.Name = "NumericUpDownOtomoPhysicalDamageRate"
		Me.NumericUpDownOtomoPhysicalDamageRate.Size = New System.Drawing.Size(173, 19)
		Me.NumericUpDownOtomoPhysicalDamageRate.TabIndex = 31
		'NumericUpDownOtomoElementalDamageRate
		Me.NumericUpDownOtomoElementalDamageRate.Increment = New Decimal(New Integer() {5, 0, 0, 0})
		Me.NumericUpDownOtomoElementalDamageRate.Location = New System.Drawing.Point(436, 82)
		Me.NumericUpDownOtomoElementalDamageRate.Name = "NumericUpDownOtomoElementalDamageRate"
		Me.NumericUpDownOtomoElementalDamageRate.Size = New System.Drawing.Size(173, 19)
		Me.NumericUpDownOtomoElementalDamageRate.TabIndex = 30
		'Label肉質属性
		Me.Label肉質属性.AutoSize = True
		Me.Label肉質属性.Location = New System.Drawing.Point(351, 84)
		Me.Label肉質属性.Name = "Label肉質属性"
		Me.Label肉質属性.Size = New System.Drawing.Size(73, 12)
		Me.Label肉質属性.TabIndex = 29
		Me.Label肉質属性.Text = "肉質(属性)％"
		'Label肉質物理
		Me.Label肉質物理.AutoSize = True
		Me.Label肉質物理.Location = New System.Drawing.Point(351, 59)
		Me.Label肉質物理.Name = "Label肉質物理"
		Me.Label肉質物理.Size = New System.Drawing.Size(73, 12)
		Me.Label肉質物理.TabIndex = 27
		Me.Label肉質物理.Text = "肉質(物理)％"
		'ComboBoxOtomoQuestLV
		Me.ComboBoxOtomoQuestLV.FormattingEnabled = True
		Me.ComboBoxOtomoQuestLV.Location = New System.Drawing.Point(436, 31)
		Me.ComboBoxOtomoQuestLV.Name = "ComboBoxOtomoQuestLV"
		Me.ComboBoxOtomoQuestLV.Size = New System.Drawing.Size(173, 20)
		Me.ComboBoxOtomoQuestLV.TabIndex = 26
		Me.ComboBoxOtomoQuestLV.Text = "ComboBoxOtomoQuestLV"
		'LabelクエストLV
		Me.LabelクエストLV.AutoSize = True
		Me.LabelクエストLV.Location = New System.Drawing.Point(351, 34)
		Me.LabelクエストLV.Name = "LabelクエストLV"
		Me.LabelクエストLV.Size = New System.Drawing.Size(53, 12)
		Me.LabelクエストLV.TabIndex = 25
		Me.LabelクエストLV.Text = "クエストLV"
		'Labelモンスター情報の入力
		Me.Labelモンスター情報の入力.AutoSize = True
		Me.Labelモンスター情報の入力.Location = New System.Drawing.Point(322, 12)
		Me.Labelモンスター情報の入力.Name = "Labelモンスター情報の入力"
		Me.Labelモンスター情報の入力.Size = New System.Drawing.Size(120, 12)
		Me.Labelモンスター情報の入力.TabIndex = 23
		Me.Labelモンスター情報の入力.Text = "■モンスター情報の入力"
		'Label算出されたオトモの能力
		Me.Label算出されたオトモの能力.AutoSize = True
		Me.Label算出されたオトモの能力.Location = New System.Drawing.Point(11, 363)
		Me.Label算出されたオトモの能力.Name = "Label算出されたオトモの能力"
		Me.Label算出されたオトモの能力.Size = New System.Drawing.Size(129, 12)
		Me.Label算出されたオトモの能力.TabIndex = 21
		Me.Label算出されたオトモの能力.Text = "■算出されたオトモの能力"
		'Label切れ味
		Me.Label切れ味.AutoSize = True
		Me.Label切れ味.Location = New System.Drawing.Point(40, 435)
		Me.Label切れ味.Name = "Label切れ味"
		Me.Label切れ味.Size = New System.Drawing.Size(40, 12)
		Me.Label切れ味.TabIndex = 20
		Me.Label切れ味.Text = "切れ味"
		'Label体力
		Me.Label体力.AutoSize = True
		Me.Label体力.Location = New System.Drawing.Point(40, 485)
		Me.Label体力.Name = "Label体力"
		Me.Label体力.Size = New System.Drawing.Size(29, 12)
		Me.Label体力.TabIndex = 18
		Me.Label体力.Text = "体力"
		'Label守備力
		Me.Label守備力.AutoSize = True
		Me.Label守備力.Location = New System.Drawing.Point(40, 410)
		Me.Label守備力.Name = "Label守備力"
		Me.Label守備力.Size = New System.Drawing.Size(41, 12)
		Me.Label守備力.TabIndex = 16
		Me.Label守備力.Text = "守備力"
		'Label攻撃力
		Me.Label攻撃力.AutoSize = True
		Me.Label攻撃力.Location = New System.Drawing.Point(40, 385)
		Me.Label攻撃力.Name = "Label攻撃力"
		Me.Label攻撃力.Size = New System.Drawing.Size(41, 12)
		Me.Label攻撃力.TabIndex = 14
		Me.Label攻撃力.Text = "攻撃力"
		'Label関連スキルの有無
		Me.Label関連スキルの有無.AutoSize = True
		Me.Label関連スキルの有無.Location = New System.Drawing.Point(11, 134)
		Me.Label関連スキルの有無.Name = "Label関連スキルの有無"
		Me.Label関連スキルの有無.Size = New System.Drawing.Size(104, 12)
		Me.Label関連スキルの有無.TabIndex = 12
		Me.Label関連スキルの有無.Text = "■関連スキルの有無"
		'CheckedListBoxOtomoSkills
		Me.CheckedListBoxOtomoSkills.FormattingEnabled = True
		Me.CheckedListBoxOtomoSkills.Location = New System.Drawing.Point(42, 151)
		Me.CheckedListBoxOtomoSkills.Name = "CheckedListBoxOtomoSkills"
		Me.CheckedListBoxOtomoSkills.Size = New System.Drawing.Size(255, 200)
		Me.CheckedListBoxOtomoSkills.TabIndex = 8
		'NumericUpDownOtomoLV
		Me.NumericUpDownOtomoLV.Location = New System.Drawing.Point(125, 55)
		Me.NumericUpDownOtomoLV.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
		Me.NumericUpDownOtomoLV.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.NumericUpDownOtomoLV.Name = "NumericUpDownOtomoLV"
		Me.NumericUpDownOtomoLV.Size = New System.Drawing.Size(173, 19)
		Me.NumericUpDownOtomoLV.TabIndex = 9
		Me.NumericUpDownOtomoLV.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'ComboBoxOtomoCharacter
		Me.ComboBoxOtomoCharacter.FormattingEnabled = True
		Me.ComboBoxOtomoCharacter.Location = New System.Drawing.Point(125, 106)
		Me.ComboBoxOtomoCharacter.Name = "ComboBoxOtomoCharacter"
		Me.ComboBoxOtomoCharacter.Size = New System.Drawing.Size(173, 20)
		Me.ComboBoxOtomoCharacter.TabIndex = 8
		Me.ComboBoxOtomoCharacter.Text = "ComboBoxOtomoCharacter"
		'ComboBoxOtomoType
		Me.ComboBoxOtomoType.FormattingEnabled = True
		Me.ComboBoxOtomoType.Location = New System.Drawing.Point(125, 29)
		Me.ComboBoxOtomoType.Name = "ComboBoxOtomoType"
		Me.ComboBoxOtomoType.Size = New System.Drawing.Size(173, 20)
		Me.ComboBoxOtomoType.TabIndex = 0
		Me.ComboBoxOtomoType.Text = "ComboBoxOtomoType"
		'Label性格
		Me.Label性格.AutoSize = True
		Me.Label性格.Location = New System.Drawing.Point(40, 109)
		Me.Label性格.Name = "Label性格"
		Me.Label性格.Size = New System.Drawing.Size(29, 12)
		Me.Label性格.TabIndex = 7
		Me.Label性格.Text = "性格"
		'Label攻防タイプの選択
		Me.Label攻防タイプの選択.AutoSize = True
		Me.Label攻防タイプの選択.Location = New System.Drawing.Point(40, 32)
		Me.Label攻防タイプの選択.Name = "Label攻防タイプの選択"
		Me.Label攻防タイプの選択.Size = New System.Drawing.Size(79, 12)
		Me.Label攻防タイプの選択.TabIndex = 1
		Me.Label攻防タイプの選択.Text = "攻防タイプ選択"
		'Labelなつき度
		Me.Labelなつき度.AutoSize = True
		Me.Labelなつき度.Location = New System.Drawing.Point(40, 83)
		Me.Labelなつき度.Name = "Labelなつき度"
		Me.Labelなつき度.Size = New System.Drawing.Size(45, 12)
		Me.Labelなつき度.TabIndex = 5
		Me.Labelなつき度.Text = "なつき度"
		'Label基本情報の入力
		Me.Label基本情報の入力.AutoSize = True
		Me.Label基本情報の入力.Location = New System.Drawing.Point(11, 12)
		Me.Label基本情報の入力.Name = "Label基本情報の入力"
		Me.Label基本情報の入力.Size = New System.Drawing.Size(99, 12)
		Me.Label基本情報の入力.TabIndex = 2
		Me.Label基本情報の入力.Text = "■基本情報の入力"
		'LabelオトモLV
		Me.LabelオトモLV.AutoSize = True
		Me.LabelオトモLV.Location = New System.Drawing.Point(40, 57)
		Me.LabelオトモLV.Name = "LabelオトモLV"
		Me.LabelオトモLV.Size = New System.Drawing.Size(45, 12)
		Me.LabelオトモLV.TabIndex = 2
		Me.LabelオトモLV.Text = "オトモLV" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'ComboBoxOtomoNatsuki
		Me.ComboBoxOtomoNatsuki.FormattingEnabled = True
		Me.ComboBoxOtomoNatsuki.Location = New System.Drawing.Point(125, 80)
		Me.ComboBoxOtomoNatsuki.Name = "ComboBoxOtomoNatsuki"
		Me.ComboBoxOtomoNatsuki.Size = New System.Drawing.Size(173, 20)
		Me.ComboBoxOtomoNatsuki.TabIndex = 6
		Me.ComboBoxOtomoNatsuki.Text = "ComboBoxOtomoNatsuki"
		'TabAll
		Me.TabAll.Controls.Add(Me.TabKitchen)
		Me.TabAll.Controls.Add(Me.TabOtomo)
		Me.TabAll.Controls.Add(Me.TabPageUpdate)
		Me.TabAll.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TabAll.Location = New System.Drawing.Point(0, 0)
		Me.TabAll.Multiline = True
		Me.TabAll.Name = "TabAll"
		Me.TabAll.SelectedIndex = 0
		Me.TabAll.Size = New System.Drawing.Size(635, 618)
		Me.TabAll.TabIndex = 0
		Me.TabAll.Tag = ""
		'TabKitchen
		Me.TabKitchen.BackColor = System.Drawing.SystemColors.Control
		Me.TabKitchen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.TabKitchen.Controls.Add(Me.ButtonKitchenLoad3)
		Me.TabKitchen.Controls.Add(Me.ButtonKitchenSave3)
		Me.TabKitchen.Controls.Add(Me.ButtonKitchenLoad2)
		Me.TabKitchen.Controls.Add(Me.ButtonKitchenSave2)
		Me.TabKitchen.Controls.Add(Me.DataGridViewKitchenIngredientPair)
		Me.TabKitchen.Controls.Add(Me.LinkLabelKitchenWord6)
		Me.TabKitchen.Controls.Add(Me.LinkLabelKitchenWord5)
		Me.TabKitchen.Controls.Add(Me.LinkLabelKitchenWord4)
		Me.TabKitchen.Controls.Add(Me.LinkLabelKitchenWord3)
		Me.TabKitchen.Controls.Add(Me.LinkLabelKitchenWord2)
		Me.TabKitchen.Controls.Add(Me.LinkLabelKitchenWord1)
		Me.TabKitchen.Controls.Add(Me.Label4)
		Me.TabKitchen.Controls.Add(Me.ButtonKitchenLoad1)
		Me.TabKitchen.Controls.Add(Me.Label3)
		Me.TabKitchen.Controls.Add(Me.TextBoxKitchenMovementProbabilityChecked)
		Me.TabKitchen.Controls.Add(Me.Label2)
		Me.TabKitchen.Controls.Add(Me.Label1)
		Me.TabKitchen.Controls.Add(Me.CheckedListBoxKitchenMovementProbability)
		Me.TabKitchen.Controls.Add(Me.ButtonKitchenSave1)
		Me.TabKitchen.Controls.Add(Me.DataGridViewKitchenMovementProbability)
		Me.TabKitchen.Controls.Add(Me.Labelキッチンスキル発動率計算表)
		Me.TabKitchen.Controls.Add(Me.TextBoxKitchenMovementRate)
		Me.TabKitchen.Controls.Add(Me.Label発動確率の最高値)
		Me.TabKitchen.Controls.Add(Me.DataGridViewKitchenSkillPair)
		Me.TabKitchen.Controls.Add(Me.ComboBoxKitchenSkill)
		Me.TabKitchen.Controls.Add(Me.Labelキッチンスキル組み合わせ表選択確率順)
		Me.TabKitchen.Controls.Add(Me.Label食事効果調査表逆引き)
		Me.TabKitchen.Controls.Add(Me.TextBoxKitchenStarNumber)
		Me.TabKitchen.Controls.Add(Me.Label星数の最高値)
		Me.TabKitchen.Controls.Add(Me.TextBoxKitchenDietaryEffect)
		Me.TabKitchen.Controls.Add(Me.Label食事効果)
		Me.TabKitchen.Controls.Add(Me.ComboBoxKitchenIngredientPair)
		Me.TabKitchen.Controls.Add(Me.Label食材組み合わせ)
		Me.TabKitchen.Controls.Add(Me.Label食事係の数)
		Me.TabKitchen.Controls.Add(Me.NumericUpDownKitchenAmount)
		Me.TabKitchen.Controls.Add(Me.Label食事効果調査表)
		Me.TabKitchen.Controls.Add(Me.ComboBoxKitchenDietaryEffect)
		Me.TabKitchen.Location = New System.Drawing.Point(4, 22)
		Me.TabKitchen.Name = "TabKitchen"
		Me.TabKitchen.Padding = New System.Windows.Forms.Padding(3)
		Me.TabKitchen.Size = New System.Drawing.Size(627, 592)
		Me.TabKitchen.TabIndex = 1
		Me.TabKitchen.Text = "キッチン"
		'ButtonKitchenLoad3
		Me.ButtonKitchenLoad3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ButtonKitchenLoad3.Location = New System.Drawing.Point(539, 562)
		Me.ButtonKitchenLoad3.Name = "ButtonKitchenLoad3"
		Me.ButtonKitchenLoad3.Size = New System.Drawing.Size(80, 23)
		Me.ButtonKitchenLoad3.TabIndex = 63
		Me.ButtonKitchenLoad3.Text = "No.3を呼出"
		Me.ButtonKitchenLoad3.UseVisualStyleBackColor = True
		'ButtonKitchenSave3
		Me.ButtonKitchenSave3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ButtonKitchenSave3.Location = New System.Drawing.Point(454, 562)
		Me.ButtonKitchenSave3.Name = "ButtonKitchenSave3"
		Me.ButtonKitchenSave3.Size = New System.Drawing.Size(80, 23)
		Me.ButtonKitchenSave3.TabIndex = 62
		Me.ButtonKitchenSave3.Text = "No.3へ保存"
		Me.ButtonKitchenSave3.UseVisualStyleBackColor = True
		'ButtonKitchenLoad2
		Me.ButtonKitchenLoad2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ButtonKitchenLoad2.Location = New System.Drawing.Point(539, 536)
		Me.ButtonKitchenLoad2.Name = "ButtonKitchenLoad2"
		Me.ButtonKitchenLoad2.Size = New System.Drawing.Size(80, 23)
		Me.ButtonKitchenLoad2.TabIndex = 61
		Me.ButtonKitchenLoad2.Text = "No.2を呼出"
		Me.ButtonKitchenLoad2.UseVisualStyleBackColor = True
		'ButtonKitchenSave2
		Me.ButtonKitchenSave2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ButtonKitchenSave2.Location = New System.Drawing.Point(454, 536)
		Me.ButtonKitchenSave2.Name = "ButtonKitchenSave2"
		Me.ButtonKitchenSave2.Size = New System.Drawing.Size(80, 23)
		Me.ButtonKitchenSave2.TabIndex = 60
		Me.ButtonKitchenSave2.Text = "No.2へ保存"
		Me.ButtonKitchenSave2.UseVisualStyleBackColor = True
		'DataGridViewKitchenIngredientPair
		Me.DataGridViewKitchenIngredientPair.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.DataGridViewKitchenIngredientPair.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridViewKitchenIngredientPair.Location = New System.Drawing.Point(304, 29)
		Me.DataGridViewKitchenIngredientPair.Name = "DataGridViewKitchenIngredientPair"
		Me.DataGridViewKitchenIngredientPair.RowHeadersVisible = False
		Me.DataGridViewKitchenIngredientPair.RowTemplate.Height = 21
		Me.DataGridViewKitchenIngredientPair.Size = New System.Drawing.Size(315, 120)
		Me.DataGridViewKitchenIngredientPair.TabIndex = 37
		'LinkLabelKitchenWord6
		Me.LinkLabelKitchenWord6.AutoSize = True
		Me.LinkLabelKitchenWord6.Location = New System.Drawing.Point(382, 573)
		Me.LinkLabelKitchenWord6.Name = "LinkLabelKitchenWord6"
		Me.LinkLabelKitchenWord6.Size = New System.Drawing.Size(41, 12)
		Me.LinkLabelKitchenWord6.TabIndex = 59
		Me.LinkLabelKitchenWord6.TabStop = True
		Me.LinkLabelKitchenWord6.Text = "固定型"
		'LinkLabelKitchenWord5
		Me.LinkLabelKitchenWord5.AutoSize = True
		Me.LinkLabelKitchenWord5.Location = New System.Drawing.Point(382, 547)
		Me.LinkLabelKitchenWord5.Name = "LinkLabelKitchenWord5"
		Me.LinkLabelKitchenWord5.Size = New System.Drawing.Size(53, 12)
		Me.LinkLabelKitchenWord5.TabIndex = 58
		Me.LinkLabelKitchenWord5.TabStop = True
		Me.LinkLabelKitchenWord5.Text = "ランダム型"
		'LinkLabelKitchenWord4
		Me.LinkLabelKitchenWord4.AutoSize = True
		Me.LinkLabelKitchenWord4.Location = New System.Drawing.Point(382, 521)
		Me.LinkLabelKitchenWord4.Name = "LinkLabelKitchenWord4"
		Me.LinkLabelKitchenWord4.Size = New System.Drawing.Size(49, 12)
		Me.LinkLabelKitchenWord4.TabIndex = 57
		Me.LinkLabelKitchenWord4.TabStop = True
		Me.LinkLabelKitchenWord4.Text = "カテゴリー"
		'LinkLabelKitchenWord3
		Me.LinkLabelKitchenWord3.AutoSize = True
		Me.LinkLabelKitchenWord3.Location = New System.Drawing.Point(318, 573)
		Me.LinkLabelKitchenWord3.Name = "LinkLabelKitchenWord3"
		Me.LinkLabelKitchenWord3.Size = New System.Drawing.Size(41, 12)
		Me.LinkLabelKitchenWord3.TabIndex = 56
		Me.LinkLabelKitchenWord3.TabStop = True
		Me.LinkLabelKitchenWord3.Text = "発動率"
		'LinkLabelKitchenWord2
		Me.LinkLabelKitchenWord2.AutoSize = True
		Me.LinkLabelKitchenWord2.Location = New System.Drawing.Point(318, 547)
		Me.LinkLabelKitchenWord2.Name = "LinkLabelKitchenWord2"
		Me.LinkLabelKitchenWord2.Size = New System.Drawing.Size(53, 12)
		Me.LinkLabelKitchenWord2.TabIndex = 55
		Me.LinkLabelKitchenWord2.TabStop = True
		Me.LinkLabelKitchenWord2.Text = "選択確率"
		'LinkLabelKitchenWord1
		Me.LinkLabelKitchenWord1.AutoSize = True
		Me.LinkLabelKitchenWord1.Location = New System.Drawing.Point(318, 522)
		Me.LinkLabelKitchenWord1.Name = "LinkLabelKitchenWord1"
		Me.LinkLabelKitchenWord1.Size = New System.Drawing.Size(53, 12)
		Me.LinkLabelKitchenWord1.TabIndex = 54
		Me.LinkLabelKitchenWord1.TabStop = True
		Me.LinkLabelKitchenWord1.Text = "発動確率"
		'Label4
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(300, 505)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(71, 12)
		Me.Label4.TabIndex = 53
		Me.Label4.Text = "（3）用語説明"
		'ButtonKitchenLoad1
		Me.ButtonKitchenLoad1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ButtonKitchenLoad1.Location = New System.Drawing.Point(539, 510)
		Me.ButtonKitchenLoad1.Name = "ButtonKitchenLoad1"
		Me.ButtonKitchenLoad1.Size = New System.Drawing.Size(80, 23)
		Me.ButtonKitchenLoad1.TabIndex = 52
		Me.ButtonKitchenLoad1.Text = "No.1を呼出"
		Me.ButtonKitchenLoad1.UseVisualStyleBackColor = True
		'Label3
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(411, 474)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(208, 24)
		Me.Label3.TabIndex = 51
		Me.Label3.Text = "例：「招きネコの激運」と「招きネコの幸運」" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「ネコの体術【大】」と「ネコの体術【小】」など"
		'TextBoxKitchenMovementProbabilityChecked
		Me.TextBoxKitchenMovementProbabilityChecked.Location = New System.Drawing.Point(320, 479)
		Me.TextBoxKitchenMovementProbabilityChecked.Name = "TextBoxKitchenMovementProbabilityChecked"
		Me.TextBoxKitchenMovementProbabilityChecked.Size = New System.Drawing.Size(85, 19)
		Me.TextBoxKitchenMovementProbabilityChecked.TabIndex = 50
		Me.TextBoxKitchenMovementProbabilityChecked.Text = "TextBoxKitchenMovementProbabilityChecked"
		'Label2
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(302, 454)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(317, 12)
		Me.Label2.TabIndex = 49
		Me.Label2.Text = "（2）左表でチェックされた2つのスキルのうち、どちらかが発動する確率"
		'Label1
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(11, 454)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(168, 12)
		Me.Label1.TabIndex = 48
		Me.Label1.Text = "（1）全体発動率と発動スキル一覧"
		'CheckedListBoxKitchenMovementProbability
		Me.CheckedListBoxKitchenMovementProbability.FormattingEnabled = True
		Me.CheckedListBoxKitchenMovementProbability.Location = New System.Drawing.Point(13, 469)
		Me.CheckedListBoxKitchenMovementProbability.Name = "CheckedListBoxKitchenMovementProbability"
		Me.CheckedListBoxKitchenMovementProbability.Size = New System.Drawing.Size(285, 116)
		Me.CheckedListBoxKitchenMovementProbability.TabIndex = 47
		'ButtonKitchenSave1
		Me.ButtonKitchenSave1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ButtonKitchenSave1.Location = New System.Drawing.Point(454, 510)
		Me.ButtonKitchenSave1.Name = "ButtonKitchenSave1"
		Me.ButtonKitchenSave1.Size = New System.Drawing.Size(80, 23)
		Me.ButtonKitchenSave1.TabIndex = 46
		Me.ButtonKitchenSave1.Text = "No.1へ保存"
		Me.ButtonKitchenSave1.UseVisualStyleBackColor = True
		'DataGridViewKitchenMovementProbability
		Me.DataGridViewKitchenMovementProbability.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.DataGridViewKitchenMovementProbability.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridViewKitchenMovementProbability.Location = New System.Drawing.Point(13, 322)
		Me.DataGridViewKitchenMovementProbability.Name = "DataGridViewKitchenMovementProbability"
		Me.DataGridViewKitchenMovementProbability.RowHeadersVisible = False
		Me.DataGridViewKitchenMovementProbability.RowTemplate.Height = 21
		Me.DataGridViewKitchenMovementProbability.Size = New System.Drawing.Size(606, 124)
		Me.DataGridViewKitchenMovementProbability.TabIndex = 45
		'Labelキッチンスキル発動率計算表
		Me.Labelキッチンスキル発動率計算表.AutoSize = True
		Me.Labelキッチンスキル発動率計算表.Location = New System.Drawing.Point(11, 307)
		Me.Labelキッチンスキル発動率計算表.Name = "Labelキッチンスキル発動率計算表"
		Me.Labelキッチンスキル発動率計算表.Size = New System.Drawing.Size(197, 12)
		Me.Labelキッチンスキル発動率計算表.TabIndex = 44
		Me.Labelキッチンスキル発動率計算表.Text = "■全体発動率計算表＋個別選択確率"
		'TextBoxKitchenMovementRate
		Me.TextBoxKitchenMovementRate.Location = New System.Drawing.Point(145, 105)
		Me.TextBoxKitchenMovementRate.Name = "TextBoxKitchenMovementRate"
		Me.TextBoxKitchenMovementRate.Size = New System.Drawing.Size(153, 19)
		Me.TextBoxKitchenMovementRate.TabIndex = 42
		Me.TextBoxKitchenMovementRate.Text = "TextBoxKitchenMovementRate"
		'Label発動確率の最高値
		Me.Label発動確率の最高値.AutoSize = True
		Me.Label発動確率の最高値.Location = New System.Drawing.Point(40, 108)
		Me.Label発動確率の最高値.Name = "Label発動確率の最高値"
		Me.Label発動確率の最高値.Size = New System.Drawing.Size(93, 12)
		Me.Label発動確率の最高値.TabIndex = 43
		Me.Label発動確率の最高値.Text = "発動確率(LV9時)"
		'DataGridViewKitchenSkillPair
		Me.DataGridViewKitchenSkillPair.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.DataGridViewKitchenSkillPair.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.DataGridViewKitchenSkillPair.Location = New System.Drawing.Point(13, 173)
		Me.DataGridViewKitchenSkillPair.Name = "DataGridViewKitchenSkillPair"
		Me.DataGridViewKitchenSkillPair.RowHeadersVisible = False
		Me.DataGridViewKitchenSkillPair.RowTemplate.Height = 21
		Me.DataGridViewKitchenSkillPair.Size = New System.Drawing.Size(606, 122)
		Me.DataGridViewKitchenSkillPair.TabIndex = 41
		'ComboBoxKitchenSkill
		Me.ComboBoxKitchenSkill.FormattingEnabled = True
		Me.ComboBoxKitchenSkill.Location = New System.Drawing.Point(454, 155)
		Me.ComboBoxKitchenSkill.Name = "ComboBoxKitchenSkill"
		Me.ComboBoxKitchenSkill.Size = New System.Drawing.Size(165, 20)
		Me.ComboBoxKitchenSkill.TabIndex = 40
		Me.ComboBoxKitchenSkill.Text = "ComboBoxKitchenSkill"
		'Labelキッチンスキル組み合わせ表選択確率順
		Me.Labelキッチンスキル組み合わせ表選択確率順.AutoSize = True
		Me.Labelキッチンスキル組み合わせ表選択確率順.Location = New System.Drawing.Point(11, 158)
		Me.Labelキッチンスキル組み合わせ表選択確率順.Name = "Labelキッチンスキル組み合わせ表選択確率順"
		Me.Labelキッチンスキル組み合わせ表選択確率順.Size = New System.Drawing.Size(290, 12)
		Me.Labelキッチンスキル組み合わせ表選択確率順.TabIndex = 38
		Me.Labelキッチンスキル組み合わせ表選択確率順.Text = "■キッチンスキル組み合わせ表（選択確率順）　※LV7～9時"
		'Label食事効果調査表逆引き
		Me.Label食事効果調査表逆引き.AutoSize = True
		Me.Label食事効果調査表逆引き.Location = New System.Drawing.Point(302, 12)
		Me.Label食事効果調査表逆引き.Name = "Label食事効果調査表逆引き"
		Me.Label食事効果調査表逆引き.Size = New System.Drawing.Size(146, 12)
		Me.Label食事効果調査表逆引き.TabIndex = 36
		Me.Label食事効果調査表逆引き.Text = "■食事効果調査表（逆引き）"
		'TextBoxKitchenStarNumber
		Me.TextBoxKitchenStarNumber.Location = New System.Drawing.Point(145, 80)
		Me.TextBoxKitchenStarNumber.Name = "TextBoxKitchenStarNumber"
		Me.TextBoxKitchenStarNumber.Size = New System.Drawing.Size(153, 19)
		Me.TextBoxKitchenStarNumber.TabIndex = 17
		Me.TextBoxKitchenStarNumber.Text = "TextBoxKitchenStarNumber"
		'Label星数の最高値
		Me.Label星数の最高値.AutoSize = True
		Me.Label星数の最高値.Location = New System.Drawing.Point(40, 83)
		Me.Label星数の最高値.Name = "Label星数の最高値"
		Me.Label星数の最高値.Size = New System.Drawing.Size(73, 12)
		Me.Label星数の最高値.TabIndex = 18
		Me.Label星数の最高値.Text = "★数(最高値)"
		'TextBoxKitchenDietaryEffect
		Me.TextBoxKitchenDietaryEffect.Location = New System.Drawing.Point(145, 130)
		Me.TextBoxKitchenDietaryEffect.Name = "TextBoxKitchenDietaryEffect"
		Me.TextBoxKitchenDietaryEffect.Size = New System.Drawing.Size(153, 19)
		Me.TextBoxKitchenDietaryEffect.TabIndex = 15
		Me.TextBoxKitchenDietaryEffect.Text = "TextBoxKitchenDetaryEffect"
		'Label食事効果
		Me.Label食事効果.AutoSize = True
		Me.Label食事効果.Location = New System.Drawing.Point(40, 133)
		Me.Label食事効果.Name = "Label食事効果"
		Me.Label食事効果.Size = New System.Drawing.Size(53, 12)
		Me.Label食事効果.TabIndex = 16
		Me.Label食事効果.Text = "食事効果"
		'ComboBoxKitchenIngredientPair
		Me.ComboBoxKitchenIngredientPair.FormattingEnabled = True
		Me.ComboBoxKitchenIngredientPair.Location = New System.Drawing.Point(145, 54)
		Me.ComboBoxKitchenIngredientPair.Name = "ComboBoxKitchenIngredientPair"
		Me.ComboBoxKitchenIngredientPair.Size = New System.Drawing.Size(153, 20)
		Me.ComboBoxKitchenIngredientPair.TabIndex = 12
		Me.ComboBoxKitchenIngredientPair.Text = "ComboBoxKitchenIngredientPair"
		'Label食材組み合わせ
		Me.Label食材組み合わせ.AutoSize = True
		Me.Label食材組み合わせ.Location = New System.Drawing.Point(40, 57)
		Me.Label食材組み合わせ.Name = "Label食材組み合わせ"
		Me.Label食材組み合わせ.Size = New System.Drawing.Size(84, 12)
		Me.Label食材組み合わせ.TabIndex = 13
		Me.Label食材組み合わせ.Text = "食材組み合わせ"
		'Label食事係の数
		Me.Label食事係の数.AutoSize = True
		Me.Label食事係の数.Location = New System.Drawing.Point(40, 32)
		Me.Label食事係の数.Name = "Label食事係の数"
		Me.Label食事係の数.Size = New System.Drawing.Size(63, 12)
		Me.Label食事係の数.TabIndex = 11
		Me.Label食事係の数.Text = "食事係の数"
		'NumericUpDownKitchenAmount
		Me.NumericUpDownKitchenAmount.Location = New System.Drawing.Point(145, 29)
		Me.NumericUpDownKitchenAmount.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
		Me.NumericUpDownKitchenAmount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.NumericUpDownKitchenAmount.Name = "NumericUpDownKitchenAmount"
		Me.NumericUpDownKitchenAmount.Size = New System.Drawing.Size(153, 19)
		Me.NumericUpDownKitchenAmount.TabIndex = 10
		Me.NumericUpDownKitchenAmount.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'Label食事効果調査表
		Me.Label食事効果調査表.AutoSize = True
		Me.Label食事効果調査表.Location = New System.Drawing.Point(11, 12)
		Me.Label食事効果調査表.Name = "Label食事効果調査表"
		Me.Label食事効果調査表.Size = New System.Drawing.Size(101, 12)
		Me.Label食事効果調査表.TabIndex = 0
		Me.Label食事効果調査表.Text = "■食事効果調査表"
		'ComboBoxKitchenDietaryEffect
		Me.ComboBoxKitchenDietaryEffect.FormattingEnabled = True
		Me.ComboBoxKitchenDietaryEffect.Location = New System.Drawing.Point(454, 12)
		Me.ComboBoxKitchenDietaryEffect.Name = "ComboBoxKitchenDietaryEffect"
		Me.ComboBoxKitchenDietaryEffect.Size = New System.Drawing.Size(165, 20)
		Me.ComboBoxKitchenDietaryEffect.TabIndex = 35
		Me.ComboBoxKitchenDietaryEffect.Text = "ComboBoxKitchenDetaryEffect"
		'Form1
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(635, 618)
		Me.Controls.Add(Me.TabAll)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "Form1"
		Me.Text = "アイルー計算機 ver1.4"
		Me.TabPageUpdate.ResumeLayout(False)
		Me.TabPageUpdate.PerformLayout()
		Me.TabOtomo.ResumeLayout(False)
		Me.TabOtomo.PerformLayout()
		CType(Me.NumericUpDownOtomoMonsterAction, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericUpDownOtomoPhysicalDamageRate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericUpDownOtomoElementalDamageRate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericUpDownOtomoLV, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabAll.ResumeLayout(False)
		Me.TabKitchen.ResumeLayout(False)
		Me.TabKitchen.PerformLayout()
		CType(Me.DataGridViewKitchenIngredientPair, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataGridViewKitchenMovementProbability, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataGridViewKitchenSkillPair, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericUpDownKitchenAmount, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
