' Holds the kitchen screen's controls (combo boxes, text boxes, grids, a checked list box, link
' labels and three save/load button pairs) along with a few form-level fields. The constructor
' builds the controls, and Dispose releases the component container before the base form.
' KitchenMovementProbability uses inclusive Visual Basic bounds, so (4, 2) gives 5 rows by 3
' columns of Decimal, all starting at zero. DataGridViewComboBox starts as Nothing until it is
' assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The WithEvents control fields stay Nothing until they are assigned, so any constructor code
	''' that uses them must come after InitializeComponent.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Finally makes the base Dispose run even if disposing the container throws.
		Try
			' Checking disposing limits managed cleanup to explicit Dispose calls and skips it on
			' the finalizer path. Checking components guards the case where no container was
			' created.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to a
	''' field moves those handlers to it.
	''' </summary>
	Friend WithEvents ComboBoxKitchenIngredientPair As System.Windows.Forms.ComboBox
	Friend WithEvents Label食材組み合わせ As System.Windows.Forms.Label
	Friend WithEvents TextBoxKitchenDietaryEffect As System.Windows.Forms.TextBox
	Friend WithEvents Label食事効果 As System.Windows.Forms.Label
	Friend WithEvents TextBoxKitchenStarNumber As System.Windows.Forms.TextBox
	Friend WithEvents Label星数の最高値 As System.Windows.Forms.Label
	Friend WithEvents ComboBoxKitchenDietaryEffect As System.Windows.Forms.ComboBox
	Friend WithEvents Label食事効果調査表逆引き As System.Windows.Forms.Label
	Friend WithEvents DataGridViewKitchenIngredientPair As System.Windows.Forms.DataGridView
	Friend WithEvents Labelキッチンスキル組み合わせ表選択確率順 As System.Windows.Forms.Label
	Friend WithEvents ComboBoxKitchenSkill As System.Windows.Forms.ComboBox
	Friend WithEvents DataGridViewKitchenSkillPair As System.Windows.Forms.DataGridView
	Friend WithEvents TextBoxKitchenMovementRate As System.Windows.Forms.TextBox
	Friend WithEvents Label発動確率の最高値 As System.Windows.Forms.Label
	Friend WithEvents DataGridViewKitchenMovementProbability As System.Windows.Forms.DataGridView
	Friend WithEvents Labelキッチンスキル発動率計算表 As System.Windows.Forms.Label
	Friend WithEvents ButtonKitchenSave1 As System.Windows.Forms.Button
	Friend WithEvents CheckedListBoxKitchenMovementProbability As System.Windows.Forms.CheckedListBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents TextBoxKitchenMovementProbabilityChecked As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents ButtonKitchenLoad1 As System.Windows.Forms.Button
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents LinkLabelKitchenWord1 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelKitchenWord6 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelKitchenWord5 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelKitchenWord4 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelKitchenWord3 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelKitchenWord2 As System.Windows.Forms.LinkLabel
	Friend WithEvents ButtonKitchenLoad3 As System.Windows.Forms.Button
	Friend WithEvents ButtonKitchenSave3 As System.Windows.Forms.Button
	Friend WithEvents ButtonKitchenLoad2 As System.Windows.Forms.Button
	Friend WithEvents ButtonKitchenSave2 As System.Windows.Forms.Button

	'オトモセーブ用データに必要な変数の定義
	Private OtomoLoadDataCount As Integer = 20	'＜＜オトモアイルーセーブ個数で変更必要＞＞
	''' <summary>
	''' Both counts are fixed at initialisation (20 and 6). Per the inline notes, they must be
	''' edited by hand when the number of saves or save text boxes changes.
	''' </summary>
	Private OtomoLoadDataTextBoxCount As Integer = 6	'＜＜オトモセーブ用テキストボックスの数で変更必要＞＞

	'キッチンの報酬ボーナス確率を保存する変数の定義の定義
	Private KitchenMovementProbability(4, 2) As Decimal	'1〜5見開き・20%,15%,10%,5%の保存

	'キッチンスキル組み合わせ表の試験用
	Private DataGridViewComboBox As DataGridViewComboBoxEditingControl = Nothing

End Class
