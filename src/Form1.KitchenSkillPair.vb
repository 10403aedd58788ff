Imports System.Windows.Forms


Partial Public Class Form1
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Rebuilds the whole list on every selection change. It collects tier-3 skill combinations that
  ''' contain the selected skill, then tier-3 category combinations that contain its category. The
  ''' list is sorted by the probability of the matching slot, and that slot is highlighted. Each
  ''' matching slot adds its own row, so one combination can appear more than once.
  ''' </summary>
  Private Sub ComboBoxKitchenSkill_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxKitchenSkill.SelectedIndexChanged
    ' A new table is made on each call, so the previous selection's rows are replaced rather than
    ' added to.
    Dim KitchenSkillPair As New DataTable 
    ' WorkRow is reused for every row built in both loops. Each match gets a fresh row from
    ' NewRow, so no values carry over from one added row to the next. It starts as Nothing and
    ' stays Nothing if no tier-3 row matches, in which case the grid is bound to an empty table
    ' with headers only.
    Dim WorkRow As DataRow = Nothing 
    ' Columns added by name only are String columns, so 確率 is sorted as text further down. Later
    ' code relies on this column order by index: 0 is the matching slot's probability, 1 to 3 are
    ' the skills, and 4 to 6 are their probabilities, so slot j's probability sits at j + 3.
    KitchenSkillPair.Columns.Add("確率")          
    ' スキルA to スキルC receive slots 1 to 3 of the source row in their original order, not reordered
    ' by which slot matched. For rows built from CategoryTable these three columns hold category
    ' names rather than skill names, which is what lets the highlight loop tell the two kinds of
    ' row apart by name alone.
    KitchenSkillPair.Columns.Add("スキルA")       
    ' スキルB is slot 2 of the source row; the highlight loop reads it as grid column 2 and pairs it
    ' with column 5.
    KitchenSkillPair.Columns.Add("スキルB")       
    ' スキルC is slot 3 of the source row; the highlight loop reads it as grid column 3 and pairs it
    ' with column 6.
    KitchenSkillPair.Columns.Add("スキルC")       
    ' 確率A to 確率C copy the three percentages as they appear in the source row, such as "35%". They
    ' are never parsed, so the same text is what the highlight loop compares against 確率 and what
    ' the user sees.
    KitchenSkillPair.Columns.Add("確率A")         
    ' 確率B sits three columns after スキルB, so the highlight loop reaches it as column j + 3 with j =
    ' 2.
    KitchenSkillPair.Columns.Add("確率B")         
    ' 確率C is the last column, index 6. The highlight loop never reads past j + 3 = 6, so adding a
    ' column after this one leaves the loops unchanged. Inserting one earlier would shift every
    ' index they use.
    KitchenSkillPair.Columns.Add("確率C")         
    
    ' i is reused for three different things: a SkillTable row index in the first loop, a
    ' CategoryTable row index in the second, and a grid row index in the highlight loop. Each For
    ' statement resets it, so no value leaks from one loop into the next.
    Dim i As Integer
    ' j is always a slot number from 1 to 3 in every loop below, never the tier column 0. Adding 3
    ' to it always lands on that slot's probability column, both in the source tables and in the
    ' grid.
    Dim j As Integer
    ' This array is indexed by ComboBoxKitchenSkill.SelectedIndex, so it needs exactly one entry
    ' per combo item, in the combo's item order (49 entries, indices 0 to 48). Reordering the
    ' combo without this array pairs skills with the wrong category. The strings must match the
    ' category names in CategoryTable exactly, because they are compared as text.
    Dim SubCategoryName() As String = {  "カテゴリー3",            
                                         "カテゴリー3",            
                                         "カテゴリー3",            
                                         "カテゴリー2",            
                                         "カテゴリー2",            
                                         "カテゴリー4",            
                                         "カテゴリー4",            
                                         "カテゴリー4",            
                                         "カテゴリー5",            
                                         "カテゴリー2",            
                                         "カテゴリー3",            
                                         "カテゴリー3",            
                                         "カテゴリー1",            
                                         "カテゴリー3",            
                                         "カテゴリー1",            
                                         "カテゴリー4",            
                                         "カテゴリー1",            
                                         "カテゴリー2",            
                                         "カテゴリー2",            
                                         "カテゴリー1",            
                                         "カテゴリー3",            
                                         "カテゴリー4",            
                                         "カテゴリー3",            
                                         "カテゴリー1",            
                                         "カテゴリー2",            
                                         "カテゴリー1",            
                                         "カテゴリー2",            
                                         "カテゴリー3",            
                                         "カテゴリー1",            
                                         "カテゴリー2",            
                                         "カテゴリー2",            
                                         "カテゴリー3",            
                                         "カテゴリー1",            
                                         "カテゴリー2",            
                                         "カテゴリー1",            
                                         "カテゴリー3",            
                                         "カテゴリー2",            
                                         "カテゴリー4",            
                                         "カテゴリー1",            
                                         "カテゴリー3",            
                                         "カテゴリー4",            
                                         "カテゴリー3",            
                                         "カテゴリー3",            
                                         "カテゴリー2",            
                                         "カテゴリー4",            
                                         "カテゴリー4",            
                                         "カテゴリー4",            
                                         "カテゴリー5",            
                                         "カテゴリー4"            
                                       }                           
    
    ' Each row is {tier, skill A, skill B, skill C, probability A, probability B, probability C}.
    ' The same 34 combinations are repeated for tiers 1, 2 and 3, giving 102 rows grouped by tier.
    ' The skill names are compared as text against the combo's items, so their spelling must match
    ' the item text exactly.
    Dim SkillTable(,) As Object = {{1,  "ネコの蹴脚術"           ,  "ネコの気球召喚術"           ,  "ネコのカリスマ"           , "35%", "30%", "35%"},         
                                   {1,  "ネコのはじかれ上手"       ,  "ネコの起上がり術【小】"     ,  "ネコの吹奏術"             , "20%", "20%", "60%"},         
                                   {1,  "ネコの医療術"           ,  "ネコの調合術【小】"         ,  "ネコの拳闘術"             , "20%", "25%", "55%"},         
                                   {1,  "ネコの火事場力"          ,  "ネコの道具倹約術"           ,  "ネコのツタ登りの超人"      , "25%", "35%", "40%"},         
                                   {1,  "ネコの火薬術"           ,  "ネコの医療術"             ,  "ネコの解体の鉄人"         , "25%", "25%", "50%"},         
                                   {1,  "ネコの換算術"           ,  "ネコの体術【小】"           ,  "ネコのツタ登りの鉄人"      , "25%", "30%", "45%"},         
                                   {1,  "ネコの射撃術"           ,  "ネコの運搬の超人"           ,  "ネコの調合術【小】"        , "30%", "25%", "45%"},         
                                   {1,  "ネコの調合術【大】"       ,  "ネコの射撃術"             ,  "ネコの鈍器殴打"           , "10%", "15%", "75%"},         
                                   {1,  "ネコの逃走術"           ,  "ネコの食事術"             ,  "ネコの気球召喚術"          , "20%", "20%", "60%"},         
                                   {1,  "ネコの暴れ撃ち"          ,  "ネコの射撃術"             ,  "ネコの火事場力"           , "30%", "25%", "45%"},         
                                   {1,  "ネコの暴れ撃ち"          ,  "ネコの調合術【大】"         ,  "ネコの鈍器殴打"           , "15%", "10%", "75%"},         
                                   {1,  "ネコの解体術【小】"       ,  "ネコのはじかれ上手"         ,  "ネコの交渉術"             , "10%", "40%", "50%"},         
                                   {1,  "ネコの解体術【小】"       ,  "ネコのはじかれ上手"         ,  "ネコの解体の鉄人"          , "20%", "15%", "65%"},         
                                   {1,  "ネコの解体術【小】"       ,  "ネコの調合術【大】"         ,  "ネコの起上がり術【小】"     , "20%", "20%", "60%"},         
                                   {1,  "ネコの起上がり術【大】"    ,  "ネコの運搬の超人"           ,  "ネコの調理術"             , "10%", "15%", "75%"},         
                                   {1,  "ネコの起上がり術【大】"    ,  "ネコの体術【大】"           ,  "ネコの拳闘術"             , "10%", "15%", "75%"},         
                                   {1,  "ネコの採取術"           ,  "ネコの運搬の超人"           ,  "ネコの運搬の鉄人"          , "10%", "10%", "80%"},         
                                   {1,  "ネコの採取術"           ,  "ネコの換算術"             ,  "ネコの気球召喚術"          , "20%", "20%", "60%"},         
                                   {1,  "ネコの弱いの来い！"      ,  "ネコの体術【大】"           ,  "ネコの医療術"             , "35%", "40%", "25%"},         
                                   {1,  "ネコの弱いの来い！"      ,  "ネコの逃走術"             ,  "ネコの交渉術"             , "25%", "25%", "50%"},         
                                   {1,  "ネコの特殊攻撃術"        ,  "ネコの換算術"             ,  "ネコの胆力"               , "10%", "40%", "50%"},         
                                   {1,  "ネコの特殊攻撃術"        ,  "ネコの体術【大】"           ,  "ネコのカリスマ"           , "15%", "20%", "65%"},         
                                   {1,  "ネコの秘境探索術"        ,  "ネコの起上がり術【大】"     ,  "ネコのツタ登りの超人"      , "15%", "40%", "45%"},         
                                   {1,  "ネコの秘境探索術"        ,  "ネコの特殊攻撃術"           ,  "ネコの道具倹約術"         , "20%", "25%", "55%"},         
                                   {1,  "ネコの防御術【大】"       ,  "ネコの防御術【小】"         ,  "ネコの体術【小】"          , "10%", "15%", "75%"},         
                                   {1,  "ネコの防御術【大】"       ,  "ネコの火薬術"             ,  "ネコの胆力"               , "10%", "15%", "75%"},         
                                   {1,  "ネコの防御術【大】"       ,  "ネコの弱いの来い！"         ,  "ネコのツタ登りの鉄人"      , "40%", "10%", "50%"},         
                                   {1,  "招きネコの幸運"         ,  "ネコの防御術【小】"         ,  "ネコの投擲術"             , "25%", "30%", "45%"},         
                                   {1,  "ネコの解体術【大】"       ,  "ネコの食事術"             ,  "ネコの運搬の鉄人"          , "10%", "15%", "75%"},         
                                   {1,  "ネコの解体術【大】"       ,  "ネコの火薬術"             ,  "ネコの調理術"             , "10%", "15%", "75%"},         
                                   {1,  "ネコの解体術【大】"       ,  "ネコの採取術"             ,  "ネコのカリスマ"           , "10%", "15%", "75%"},         
                                   {1,  "招きネコの激運"         ,  "ネコの逃走術"             ,  "ネコの蹴脚術"             , "10%", "15%", "75%"},         
                                   {1,  "招きネコの激運"         ,  "ネコの暴れ撃ち"            ,  "ネコの投擲術"             , "10%", "40%", "50%"},         
                                   {1,  "招きネコの激運"         ,  "招きネコの幸運"            ,  "ネコの吹奏術"             , "10%", "15%", "75%"},         
                                   {2,  "ネコの蹴脚術"           ,  "ネコの気球召喚術"           ,  "ネコのカリスマ"           , "35%", "30%", "35%"},         
                                   {2,  "ネコのはじかれ上手"       ,  "ネコの起上がり術【小】"     ,  "ネコの吹奏術"             , "25%", "25%", "50%"},         
                                   {2,  "ネコの医療術"           ,  "ネコの調合術【小】"         ,  "ネコの拳闘術"             , "25%", "30%", "45%"},         
                                   {2,  "ネコの火事場力"          ,  "ネコの道具倹約術"           ,  "ネコのツタ登りの超人"      , "30%", "35%", "35%"},         
                                   {2,  "ネコの火薬術"           ,  "ネコの医療術"             ,  "ネコの解体の鉄人"         , "35%", "30%", "35%"},         
                                   {2,  "ネコの換算術"           ,  "ネコの体術【小】"           ,  "ネコのツタ登りの鉄人"      , "30%", "35%", "35%"},         
                                   {2,  "ネコの射撃術"           ,  "ネコの運搬の超人"           ,  "ネコの調合術【小】"        , "35%", "30%", "35%"},         
                                   {2,  "ネコの調合術【大】"       ,  "ネコの射撃術"             ,  "ネコの鈍器殴打"           , "20%", "20%", "60%"},         
                                   {2,  "ネコの逃走術"           ,  "ネコの食事術"             ,  "ネコの気球召喚術"          , "25%", "25%", "50%"},         
                                   {2,  "ネコの暴れ撃ち"          ,  "ネコの射撃術"             ,  "ネコの火事場力"           , "35%", "30%", "35%"},         
                                   {2,  "ネコの暴れ撃ち"          ,  "ネコの調合術【大】"         ,  "ネコの鈍器殴打"           , "20%", "15%", "65%"},         
                                   {2,  "ネコの解体術【小】"       ,  "ネコのはじかれ上手"         ,  "ネコの交渉術"             , "10%", "40%", "50%"},         
                                   {2,  "ネコの解体術【小】"       ,  "ネコのはじかれ上手"         ,  "ネコの解体の鉄人"          , "25%", "20%", "55%"},         
                                   {2,  "ネコの解体術【小】"       ,  "ネコの調合術【大】"         ,  "ネコの起上がり術【小】"     , "25%", "25%", "50%"},         
                                   {2,  "ネコの起上がり術【大】"    ,  "ネコの運搬の超人"           ,  "ネコの調理術"             , "15%", "20%", "65%"},         
                                   {2,  "ネコの起上がり術【大】"    ,  "ネコの体術【大】"           ,  "ネコの拳闘術"             , "20%", "20%", "60%"},         
                                   {2,  "ネコの採取術"           ,  "ネコの運搬の超人"           ,  "ネコの運搬の鉄人"          , "20%", "20%", "60%"},         
                                   {2,  "ネコの採取術"           ,  "ネコの換算術"             ,  "ネコの気球召喚術"          , "25%", "25%", "50%"},         
                                   {2,  "ネコの弱いの来い！"      ,  "ネコの体術【大】"           ,  "ネコの医療術"             , "35%", "40%", "25%"},         
                                   {2,  "ネコの弱いの来い！"      ,  "ネコの逃走術"             ,  "ネコの交渉術"             , "30%", "35%", "35%"},         
                                   {2,  "ネコの特殊攻撃術"        ,  "ネコの換算術"             ,  "ネコの胆力"               , "15%", "40%", "45%"},         
                                   {2,  "ネコの特殊攻撃術"        ,  "ネコの体術【大】"           ,  "ネコのカリスマ"           , "20%", "25%", "55%"},         
                                   {2,  "ネコの秘境探索術"        ,  "ネコの起上がり術【大】"     ,  "ネコのツタ登りの超人"      , "25%", "35%", "40%"},         
                                   {2,  "ネコの秘境探索術"        ,  "ネコの特殊攻撃術"           ,  "ネコの道具倹約術"         , "25%", "30%", "45%"},         
                                   {2,  "ネコの防御術【大】"       ,  "ネコの防御術【小】"         ,  "ネコの体術【小】"          , "20%", "25%", "55%"},         
                                   {2,  "ネコの防御術【大】"       ,  "ネコの火薬術"             ,  "ネコの胆力"               , "15%", "20%", "65%"},         
                                   {2,  "ネコの防御術【大】"       ,  "ネコの弱いの来い！"         ,  "ネコのツタ登りの鉄人"      , "40%", "15%", "45%"},         
                                   {2,  "招きネコの幸運"         ,  "ネコの防御術【小】"         ,  "ネコの投擲術"             , "30%", "35%", "35%"},         
                                   {2,  "ネコの解体術【大】"       ,  "ネコの食事術"             ,  "ネコの運搬の鉄人"          , "10%", "40%", "50%"},         
                                   {2,  "ネコの解体術【大】"       ,  "ネコの火薬術"             ,  "ネコの調理術"             , "15%", "20%", "65%"},         
                                   {2,  "ネコの解体術【大】"       ,  "ネコの採取術"             ,  "ネコのカリスマ"           , "10%", "40%", "50%"},         
                                   {2,  "招きネコの激運"         ,  "ネコの逃走術"             ,  "ネコの蹴脚術"             , "10%", "40%", "50%"},         
                                   {2,  "招きネコの激運"         ,  "ネコの暴れ撃ち"            ,  "ネコの投擲術"             , "15%", "40%", "45%"},         
                                   {2,  "招きネコの激運"         ,  "招きネコの幸運"            ,  "ネコの吹奏術"             , "10%", "15%", "75%"},         
                                   {3,  "ネコの蹴脚術"           ,  "ネコの気球召喚術"           ,  "ネコのカリスマ"           , "35%", "30%", "35%"},         
                                   {3,  "ネコのはじかれ上手"       ,  "ネコの起上がり術【小】"     ,  "ネコの吹奏術"             , "30%", "30%", "40%"},         
                                   {3,  "ネコの医療術"           ,  "ネコの調合術【小】"         ,  "ネコの拳闘術"             , "30%", "35%", "35%"},         
                                   {3,  "ネコの火事場力"          ,  "ネコの道具倹約術"           ,  "ネコのツタ登りの超人"      , "30%", "35%", "35%"},         
                                   {3,  "ネコの火薬術"           ,  "ネコの医療術"             ,  "ネコの解体の鉄人"         , "40%", "35%", "25%"},         
                                   {3,  "ネコの換算術"           ,  "ネコの体術【小】"           ,  "ネコのツタ登りの鉄人"      , "35%", "40%", "25%"},         
                                   {3,  "ネコの射撃術"           ,  "ネコの運搬の超人"           ,  "ネコの調合術【小】"        , "40%", "35%", "25%"},         
                                   {3,  "ネコの調合術【大】"       ,  "ネコの射撃術"             ,  "ネコの鈍器殴打"           , "30%", "35%", "35%"},         
                                   {3,  "ネコの逃走術"           ,  "ネコの食事術"             ,  "ネコの気球召喚術"          , "30%", "30%", "40%"},         
                                   {3,  "ネコの暴れ撃ち"          ,  "ネコの射撃術"             ,  "ネコの火事場力"           , "40%", "35%", "25%"},         
                                   {3,  "ネコの暴れ撃ち"          ,  "ネコの調合術【大】"         ,  "ネコの鈍器殴打"           , "25%", "20%", "55%"},         
                                   {3,  "ネコの解体術【小】"       ,  "ネコのはじかれ上手"         ,  "ネコの交渉術"             , "15%", "40%", "45%"},         
                                   {3,  "ネコの解体術【小】"       ,  "ネコのはじかれ上手"         ,  "ネコの解体の鉄人"          , "35%", "35%", "30%"},         
                                   {3,  "ネコの解体術【小】"       ,  "ネコの調合術【大】"         ,  "ネコの起上がり術【小】"     , "30%", "30%", "40%"},         
                                   {3,  "ネコの起上がり術【大】"    ,  "ネコの運搬の超人"           ,  "ネコの調理術"             , "25%", "35%", "40%"},         
                                   {3,  "ネコの起上がり術【大】"    ,  "ネコの体術【大】"           ,  "ネコの拳闘術"             , "25%", "25%", "50%"},         
                                   {3,  "ネコの採取術"           ,  "ネコの運搬の超人"           ,  "ネコの運搬の鉄人"          , "30%", "30%", "40%"},         
                                   {3,  "ネコの採取術"           ,  "ネコの換算術"             ,  "ネコの気球召喚術"          , "30%", "35%", "35%"},         
                                   {3,  "ネコの弱いの来い！"      ,  "ネコの体術【大】"           ,  "ネコの医療術"             , "35%", "40%", "25%"},         
                                   {3,  "ネコの弱いの来い！"      ,  "ネコの逃走術"             ,  "ネコの交渉術"             , "35%", "40%", "25%"},         
                                   {3,  "ネコの特殊攻撃術"        ,  "ネコの換算術"             ,  "ネコの胆力"               , "25%", "35%", "40%"},         
                                   {3,  "ネコの特殊攻撃術"        ,  "ネコの体術【大】"           ,  "ネコのカリスマ"           , "25%", "30%", "45%"},         
                                   {3,  "ネコの秘境探索術"        ,  "ネコの起上がり術【大】"     ,  "ネコのツタ登りの超人"      , "30%", "35%", "35%"},         
                                   {3,  "ネコの秘境探索術"        ,  "ネコの特殊攻撃術"           ,  "ネコの道具倹約術"         , "30%", "35%", "35%"},         
                                   {3,  "ネコの防御術【大】"       ,  "ネコの防御術【小】"         ,  "ネコの体術【小】"          , "35%", "40%", "25%"},         
                                   {3,  "ネコの防御術【大】"       ,  "ネコの火薬術"             ,  "ネコの胆力"               , "25%", "30%", "45%"},         
                                   {3,  "ネコの防御術【大】"       ,  "ネコの弱いの来い！"         ,  "ネコのツタ登りの鉄人"      , "35%", "25%", "40%"},         
                                   {3,  "招きネコの幸運"         ,  "ネコの防御術【小】"         ,  "ネコの投擲術"             , "35%", "40%", "25%"},         
                                   {3,  "ネコの解体術【大】"       ,  "ネコの食事術"             ,  "ネコの運搬の鉄人"          , "15%", "55%", "30%"},         
                                   {3,  "ネコの解体術【大】"       ,  "ネコの火薬術"             ,  "ネコの調理術"             , "20%", "25%", "55%"},         
                                   {3,  "ネコの解体術【大】"       ,  "ネコの採取術"             ,  "ネコのカリスマ"           , "15%", "40%", "45%"},         
                                   {3,  "招きネコの激運"         ,  "ネコの逃走術"             ,  "ネコの蹴脚術"             , "15%", "40%", "45%"},         
                                   {3,  "招きネコの激運"         ,  "ネコの暴れ撃ち"            ,  "ネコの投擲術"             , "15%", "55%", "30%"},         
                                   {3,  "招きネコの激運"         ,  "招きネコの幸運"            ,  "ネコの吹奏術"             , "25%", "30%", "45%"}          
                                 }                               
    
    ' Same layout as SkillTable, but the slots hold category names instead of skills. There are 35
    ' category triples per tier, 105 rows in all. Rows whose probabilities are all "0%" are still
    ' matched and listed, with 確率 "0%".
    Dim CategoryTable(,) As Object = {{1,  "カテゴリー1"        ,  "カテゴリー1"        ,  "カテゴリー1"       , "30%", "35%", "35%"},         
                                   {1,  "カテゴリー2"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー2"        ,  "カテゴリー2"        ,  "カテゴリー1"       , "20%", "20%", "60%"},         
                                   {1,  "カテゴリー2"        ,  "カテゴリー2"        ,  "カテゴリー2"       , "30%", "35%", "35%"},         
                                   {1,  "カテゴリー3"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー3"        ,  "カテゴリー2"        ,  "カテゴリー1"       , "20%", "25%", "55%"},         
                                   {1,  "カテゴリー3"        ,  "カテゴリー2"        ,  "カテゴリー2"       , "15%", "40%", "45%"},         
                                   {1,  "カテゴリー3"        ,  "カテゴリー3"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー3"        ,  "カテゴリー3"        ,  "カテゴリー2"       , "20%", "20%", "60%"},         
                                   {1,  "カテゴリー3"        ,  "カテゴリー3"        ,  "カテゴリー3"       , "30%", "35%", "35%"},         
                                   {1,  "カテゴリー4"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー4"        ,  "カテゴリー2"        ,  "カテゴリー1"       , "10%", "15%", "75%"},         
                                   {1,  "カテゴリー4"        ,  "カテゴリー2"        ,  "カテゴリー2"       , "15%", "40%", "45%"},         
                                   {1,  "カテゴリー4"        ,  "カテゴリー3"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー4"        ,  "カテゴリー3"        ,  "カテゴリー2"       , "20%", "25%", "55%"},         
                                   {1,  "カテゴリー4"        ,  "カテゴリー3"        ,  "カテゴリー3"       , "15%", "40%", "45%"},         
                                   {1,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー2"       , "20%", "20%", "60%"},         
                                   {1,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー3"       , "20%", "20%", "60%"},         
                                   {1,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー4"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "10%", "40%", "50%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー2"        ,  "カテゴリー1"       ,  "10%", "15%", "75%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー2"        ,  "カテゴリー2"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー3"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー3"        ,  "カテゴリー2"       ,  "10%", "15%", "75%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー3"        ,  "カテゴリー3"       ,  "10%", "40%", "50%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー1"       ,  "10%", "15%", "75%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー2"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー3"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー4"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー2"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー3"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー4"       ,  "0%",  "0%",  "0%"},         
                                   {1,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー5"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー1"        ,  "カテゴリー1"        ,  "カテゴリー1"       , "30%", "35%", "35%"},         
                                   {2,  "カテゴリー2"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー2"        ,  "カテゴリー2"        ,  "カテゴリー1"       , "25%", "25%", "50%"},         
                                   {2,  "カテゴリー2"        ,  "カテゴリー2"        ,  "カテゴリー2"       , "30%", "35%", "35%"},         
                                   {2,  "カテゴリー3"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー3"        ,  "カテゴリー2"        ,  "カテゴリー1"       , "25%", "30%", "45%"},         
                                   {2,  "カテゴリー3"        ,  "カテゴリー2"        ,  "カテゴリー2"       , "25%", "35%", "40%"},         
                                   {2,  "カテゴリー3"        ,  "カテゴリー3"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー3"        ,  "カテゴリー3"        ,  "カテゴリー2"       , "25%", "25%", "50%"},         
                                   {2,  "カテゴリー3"        ,  "カテゴリー3"        ,  "カテゴリー3"       , "30%", "35%", "35%"},         
                                   {2,  "カテゴリー4"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー4"        ,  "カテゴリー2"        ,  "カテゴリー1"       , "15%", "20%", "65%"},         
                                   {2,  "カテゴリー4"        ,  "カテゴリー2"        ,  "カテゴリー2"       , "25%", "35%", "40%"},         
                                   {2,  "カテゴリー4"        ,  "カテゴリー3"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー4"        ,  "カテゴリー3"        ,  "カテゴリー2"       , "25%", "30%", "45%"},         
                                   {2,  "カテゴリー4"        ,  "カテゴリー3"        ,  "カテゴリー3"       , "25%", "35%", "40%"},         
                                   {2,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー2"       , "25%", "25%", "50%"},         
                                   {2,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー3"       , "25%", "25%", "50%"},         
                                   {2,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー4"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "10%", "40%", "50%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー2"        ,  "カテゴリー1"       ,  "10%", "40%", "50%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー2"        ,  "カテゴリー2"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー3"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー3"        ,  "カテゴリー2"       , "15%", "20%", "65%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー3"        ,  "カテゴリー3"       , "15%", "40%", "45%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー1"       , "15%", "20%", "65%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー2"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー3"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー4"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー2"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー3"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー4"       ,  "0%",  "0%",  "0%"},         
                                   {2,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー5"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー1"        ,  "カテゴリー1"        ,  "カテゴリー1"       , "30%", "35%", "35%"},         
                                   {3,  "カテゴリー2"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー2"        ,  "カテゴリー2"        ,  "カテゴリー1"       , "30%", "30%", "40%"},         
                                   {3,  "カテゴリー2"        ,  "カテゴリー2"        ,  "カテゴリー2"       , "30%", "35%", "35%"},         
                                   {3,  "カテゴリー3"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー3"        ,  "カテゴリー2"        ,  "カテゴリー1"       , "30%", "35%", "35%"},         
                                   {3,  "カテゴリー3"        ,  "カテゴリー2"        ,  "カテゴリー2"       , "30%", "35%", "35%"},         
                                   {3,  "カテゴリー3"        ,  "カテゴリー3"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー3"        ,  "カテゴリー3"        ,  "カテゴリー2"       , "30%", "30%", "40%"},         
                                   {3,  "カテゴリー3"        ,  "カテゴリー3"        ,  "カテゴリー3"       , "30%", "35%", "35%"},         
                                   {3,  "カテゴリー4"        ,  "カテゴリー1"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー4"        ,  "カテゴリー2"        ,  "カテゴリー1"       ,  "20%", "20%", "60%"},         
                                   {3,  "カテゴリー4"        ,  "カテゴリー2"        ,  "カテゴリー2"       , "30%", "35%", "35%"},         
                                   {3,  "カテゴリー4"        ,  "カテゴリー3"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー4"        ,  "カテゴリー3"        ,  "カテゴリー2"       , "30%", "35%", "35%"},         
                                   {3,  "カテゴリー4"        ,  "カテゴリー3"        ,  "カテゴリー3"       , "30%", "35%", "35%"},         
                                   {3,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー2"       , "30%", "30%", "40%"},         
                                   {3,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー3"       , "30%", "30%", "40%"},         
                                   {3,  "カテゴリー4"        ,  "カテゴリー4"        ,  "カテゴリー4"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー1"        ,  "カテゴリー1"       , "15%", "40%", "45%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー2"        ,  "カテゴリー1"       , "15%", "55%", "30%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー2"        ,  "カテゴリー2"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー3"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー3"        ,  "カテゴリー2"       , "20%", "25%", "55%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー3"        ,  "カテゴリー3"       , "25%", "35%", "40%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー1"       , "20%", "25%", "55%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー2"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー3"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー4"        ,  "カテゴリー4"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー1"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー2"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー3"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー4"       ,  "0%",  "0%",  "0%"},         
                                   {3,  "カテゴリー5"        ,  "カテゴリー5"        ,  "カテゴリー5"       ,  "0%",  "0%",  "0%"}          
                                 }                               
    
    ' The upper bound is the row count of SkillTable minus one (34 × 3 = 102 rows, indices 0 to
    ' 101). It has to change with any row added or removed, or rows are skipped or the index runs
    ' out of range.
    For i = 0 To 101 
      ' Only columns 1 to 3 are compared with the selection, so the tier number in column 0 and
      ' the percentages in columns 4 to 6 can never match a skill name. Example: a tier-3
      ' selection of ネコの蹴脚術 matches two rows. One is {ネコの蹴脚術, ネコの気球召喚術, ネコのカリスマ} at j = 1, taking
      ' 確率 "35%". The other is {招きネコの激運, ネコの逃走術, ネコの蹴脚術} at j = 3, taking 確率 "45%".
      For j = 1 To 3 
        ' Only tier-3 rows pass this test; tier 1 and 2 rows are read but never listed. A skill
        ' that appears in several combinations adds one row for each of them.
        If (ComboBoxKitchenSkill.SelectedItem = SkillTable(i, j)) AndAlso
           (SkillTable(i, 0) = 3) Then
          ' NewRow returns a row with this table's seven-column schema that is not yet in the
          ' table. It only becomes part of the result when Rows.Add runs two lines later.
          WorkRow = KitchenSkillPair.NewRow()
          ' 確率 takes the probability of the slot that matched (column j + 3), followed by the six
          ' values unchanged. Example: for {3, "ネコの蹴脚術", "ネコの気球召喚術", "ネコのカリスマ", "35%", "30%",
          ' "35%"} and the selection ネコの気球召喚術, j = 2, so the row starts with "30%".
          WorkRow.ItemArray = New String() {SkillTable(i, j+3), SkillTable(i,1), SkillTable(i,2), SkillTable(i,3), SkillTable(i,4), SkillTable(i,5), SkillTable(i,6)}
          ' Rows are added in discovery order: every skill row first, in SkillTable order, then
          ' every category row. That order is what the grid would show without the descending sort
          ' applied after binding. The sort is what puts the highest percentage at the top.
          KitchenSkillPair.Rows.Add(WorkRow)
        End If
      Next
    Next
    
    ' 35 category triples × 3 tiers = 105 rows, indices 0 to 104. Keep this bound in step with
    ' CategoryTable.
    For i = 0 To 104 
      ' Same slot-by-slot scan as the skill loop, but the value compared is the selected skill's
      ' category, looked up by SelectedIndex in SubCategoryName. The loop therefore expects
      ' SelectedIndex to lie within that array's bounds, 0 to 48. Example: for a category of
      ' カテゴリー2, the tier-3 row {カテゴリー2, カテゴリー1, カテゴリー1, 0%, 0%, 0%} matches only at j = 1 and adds
      ' one row with 確率 "0%".
      For j = 1 To 3 
        ' A category that fills several slots adds one row per slot. Example: for a skill in
        ' カテゴリー1, the tier-3 row {カテゴリー1, カテゴリー1, カテゴリー1, 30%, 35%, 35%} yields three rows, with
        ' 確率 30%, 35% and 35%.
        If (SubCategoryName(ComboBoxKitchenSkill.SelectedIndex) = CategoryTable(i, j)) AndAlso
           (CategoryTable(i, 0) = 3) Then
          ' A fresh row is taken for each matching slot, so a triple naming the category twice
          ' adds two separate rows. Example: {カテゴリー3, カテゴリー3, カテゴリー2, 30%, 30%, 40%} with category
          ' カテゴリー3 adds two rows, one for slot 1 and one for slot 2, each with 確率 "30%".
          WorkRow = KitchenSkillPair.NewRow()
          ' Category rows use the same seven-column layout as skill rows, so both kinds sort and
          ' highlight together.
          WorkRow.ItemArray = New String() {CategoryTable(i, j+3), CategoryTable(i,1), CategoryTable(i,2), CategoryTable(i,3), CategoryTable(i,4), CategoryTable(i,5), CategoryTable(i,6)}
          ' Category rows are appended after all skill rows in the same table. Once sorted, a
          ' category row and a skill row with the same 確率 text stand side by side with nothing
          ' marking which kind each is, other than the names in columns 1 to 3.
          KitchenSkillPair.Rows.Add(WorkRow)
        End If
      Next
    Next
    
    ' The grid generates its columns from the table here. The column indices used below follow the
    ' Columns.Add order and only exist after this assignment.
    DataGridViewKitchenSkillPair.DataSource = KitchenSkillPair
    
    ' Columns 0, 4, 5 and 6 hold short percentage text; the skill columns keep their default
    ' width.
    DataGridViewKitchenSkillPair.Columns(0).Width = 55
    ' 確率A gets the same 65 width as 確率B and 確率C. These widths, like column 0's, are set right
    ' after binding on each call, so they apply to the columns the grid has just generated from
    ' this call's table.
    DataGridViewKitchenSkillPair.Columns(4).Width = 65
    ' 確率B, grid column 5, is the probability cell that the highlight loop colours together with
    ' スキルB when j = 2.
    DataGridViewKitchenSkillPair.Columns(5).Width = 65
    ' 確率C, grid column 6, is the probability cell coloured together with スキルC when j = 3. The
    ' loop's upper bound of 3 means j + 3 never exceeds this last index.
    DataGridViewKitchenSkillPair.Columns(6).Width = 65
    ' This sorts a String column, so it compares text, not numbers. The result follows numeric
    ' order only while every value is "0%" or two digits plus "%". As text, "35%" > "30%" > "15%"
    ' > "0%", but "5%" would sort above "45%", and "100%" below "15%".
    DataGridViewKitchenSkillPair.Sort(DataGridViewKitchenSkillPair.Columns(0), System.ComponentModel.ListSortDirection.Descending)
    
    ' Highlighting has to run after the sort. Sorting a bound grid rebuilds its rows, so per-cell
    ' styles set before it would be lost.
    For i = 0 To DataGridViewKitchenSkillPair.Rows.Count() - 1
      ' Every row and every slot is visited, and each cell pair ends up either pink or reset to
      ' Color.Empty. This includes rows with nothing to mark, so no row keeps a colour from an
      ' earlier pass. Example: a row built from {ネコの蹴脚術, ネコの気球召喚術, ネコのカリスマ, 35%, 30%, 35%} with
      ' selection ネコの蹴脚術 has 確率 "35%". Slot 1 matches by name and percentage and turns pink. Slot
      ' 3 also shows 35%, but its name ネコのカリスマ does not match, so it stays uncoloured.
      For j = 1 To 3
        ' A slot is coloured only when two things hold. Its name must equal the selected skill
        ' (first branch) or the skill's category (second branch). The row's 確率 must also equal
        ' that slot's probability, which picks out the slot a row was made from among the rows its
        ' combination produced. Skill rows hold only skill names and category rows only category
        ' names, so each branch fires only on its own kind of row. When two matching slots share
        ' the same percentage, both are coloured in each of those rows. For example, カテゴリー1,
        ' カテゴリー1, カテゴリー1 has 35% and 35% in two slots.
        If (DataGridViewKitchenSkillPair(j,i).Value = ComboBoxKitchenSkill.SelectedItem) AndAlso
           (DataGridViewKitchenSkillPair(0, i).Value = DataGridViewKitchenSkillPair(j+3, i).Value) Then
          
          ' The name cell and probability cell of the same slot (j and j + 3) are coloured
          ' together.
          DataGridViewKitchenSkillPair(j,i).Style.BackColor = Color.LightPink
          ' Both cells of the slot take LightPink, so the user sees both the matching name and the
          ' percentage that ranked the row. Only BackColor is set; the text and the row order are
          ' not touched here.
          DataGridViewKitchenSkillPair(j+3,i).Style.BackColor = Color.LightPink
        ElseIf (DataGridViewKitchenSkillPair(j,i).Value = SubCategoryName(ComboBoxKitchenSkill.SelectedIndex)) AndAlso
               (DataGridViewKitchenSkillPair(0, i).Value = DataGridViewKitchenSkillPair(j+3, i).Value) Then
          
          ' The category branch is tried only when the skill branch fails for this slot. Because
          ' skill rows never hold category names, in practice it fires only on category rows.
          ' Example: in the category row {カテゴリー3, カテゴリー2, カテゴリー1, 30%, 35%, 35%} for category
          ' カテゴリー2, 確率 is "35%". Slot 2 matches by name and turns pink. Slot 3 also has 35% but
          ' holds カテゴリー1, so it stays uncoloured.
          DataGridViewKitchenSkillPair(j,i).Style.BackColor = Color.LightPink
          ' The probability cell of the category slot is coloured the same LightPink as in the
          ' skill branch. Skill and category matches therefore look identical in the grid; only
          ' the names in the row show which kind it is.
          DataGridViewKitchenSkillPair(j+3,i).Style.BackColor = Color.LightPink
        Else
          
          ' Color.Empty lets the cell fall back to the grid's default colours, so a slot stays
          ' pink only while it passes one of the tests above.
          DataGridViewKitchenSkillPair(j,i).Style.BackColor = Color.Empty
          ' Both cells of every slot that fails both tests are reset to Color.Empty, so the name
          ' cell and its probability cell always share the same colour state. Example: in the row
          ' {ネコの蹴脚術, ネコの気球召喚術, ネコのカリスマ, 35%, 30%, 35%} with selection ネコの蹴脚術, slots 2 and 3 fall
          ' through to here, and both of their pairs are reset.
          DataGridViewKitchenSkillPair(j+3,i).Style.BackColor = Color.Empty
        End If
      Next
    Next
    
  End Sub

End Class
