' Turns five grid rows, each holding a facility level, a star rank and three skill names, into a
' chance for each skill slot and then a chance for each distinct skill across all rows. The level
' and rank of a row give a base chance and a limit from 1 to 3, and each skill name gives a class
' and an id. The limit followed by the three classes, or by the three ids, forms a numeric key
' into a table of three shares, and each slot's chance is the base chance times its share. Slot
' chances go into the shared KitchenMovementProbability array and the type and share percents into
' grid columns 6 to 9. The second half of the handler reads that array and the grid's skill names
' back to fill the checked list box, so both halves must run in this order.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Rebuilds every row and the list from the grid cells as they stand on each call, so it can
    ''' run after any edit; the sender and event arguments are never read.
    ''' </summary>
    Private Sub DataGridViewKitchenMovementProbability_Cal(ByVal sender As System.Object, _
              ByVal e As System.EventArgs)
        ' An exception anywhere below ends the whole calculation with one message box, and any
        ' cells, array entries and list items already written stay as they are.
        Try
            ' Each row holds level text, rank text, base chance and limit. Within a level the
            ' chance rises with rank. The limit is 3 for LV7 to LV9, 2 for LV4 to LV6, and 1 for
            ' LV1 to LV3 and "不在", and every "不在" row has chance 0. The lookup loop below is
            ' bounded to these 70 rows.
            Dim KitchenMovementProbabilityFacilityLevel(,) As Object = { _
            {"LV9", "★×0", 0, 3}, _
            {"LV9", "★×1", 0.16, 3}, _
            {"LV9", "★×2", 0.3, 3}, _
            {"LV9", "★×3", 0.36, 3}, _
            {"LV9", "★×4", 0.4, 3}, _
            {"LV9", "★×5", 0.46, 3}, _
            {"LV9", "★×6", 0.5, 3}, _
            {"LV8", "★×0", 0, 3}, _
            {"LV8", "★×1", 0.14, 3}, _
            {"LV8", "★×2", 0.27, 3}, _
            {"LV8", "★×3", 0.32, 3}, _
            {"LV8", "★×4", 0.36, 3}, _
            {"LV8", "★×5", 0.41, 3}, _
            {"LV8", "★×6", 0.45, 3}, _
            {"LV7", "★×0", 0, 3}, _
            {"LV7", "★×1", 0.14, 3}, _
            {"LV7", "★×2", 0.26, 3}, _
            {"LV7", "★×3", 0.31, 3}, _
            {"LV7", "★×4", 0.34, 3}, _
            {"LV7", "★×5", 0.39, 3}, _
            {"LV7", "★×6", 0.43, 3}, _
            {"LV6", "★×0", 0, 2}, _
            {"LV6", "★×1", 0.13, 2}, _
            {"LV6", "★×2", 0.24, 2}, _
            {"LV6", "★×3", 0.29, 2}, _
            {"LV6", "★×4", 0.32, 2}, _
            {"LV6", "★×5", 0.37, 2}, _
            {"LV6", "★×6", 0.4, 2}, _
            {"LV5", "★×0", 0, 2}, _
            {"LV5", "★×1", 0.12, 2}, _
            {"LV5", "★×2", 0.23, 2}, _
            {"LV5", "★×3", 0.27, 2}, _
            {"LV5", "★×4", 0.3, 2}, _
            {"LV5", "★×5", 0.35, 2}, _
            {"LV5", "★×6", 0.38, 2}, _
            {"LV4", "★×0", 0, 2}, _
            {"LV4", "★×1", 0.1, 2}, _
            {"LV4", "★×2", 0.2, 2}, _
            {"LV4", "★×3", 0.23, 2}, _
            {"LV4", "★×4", 0.26, 2}, _
            {"LV4", "★×5", 0.3, 2}, _
            {"LV4", "★×6", 0.33, 2}, _
            {"LV3", "★×0", 0, 1}, _
            {"LV3", "★×1", 0.1, 1}, _
            {"LV3", "★×2", 0.18, 1}, _
            {"LV3", "★×3", 0.22, 1}, _
            {"LV3", "★×4", 0.24, 1}, _
            {"LV3", "★×5", 0.28, 1}, _
            {"LV3", "★×6", 0.3, 1}, _
            {"LV2", "★×0", 0, 1}, _
            {"LV2", "★×1", 0.09, 1}, _
            {"LV2", "★×2", 0.17, 1}, _
            {"LV2", "★×3", 0.2, 1}, _
            {"LV2", "★×4", 0.22, 1}, _
            {"LV2", "★×5", 0.25, 1}, _
            {"LV2", "★×6", 0.28, 1}, _
            {"LV1", "★×0", 0, 1}, _
            {"LV1", "★×1", 0.08, 1}, _
            {"LV1", "★×2", 0.15, 1}, _
            {"LV1", "★×3", 0.18, 1}, _
            {"LV1", "★×4", 0.2, 1}, _
            {"LV1", "★×5", 0.23, 1}, _
            {"LV1", "★×6", 0.25, 1}, _
            {"不在", "★×0", 0, 1}, _
            {"不在", "★×1", 0, 1}, _
            {"不在", "★×2", 0, 1}, _
            {"不在", "★×3", 0, 1}, _
            {"不在", "★×4", 0, 1}, _
            {"不在", "★×5", 0, 1}, _
            {"不在", "★×6", 0, 1}}

            ' Each row holds a skill name, a class from 1 to 5 and a three-digit id from 101 to
            ' 149; the grid cell must equal the name exactly to match. The name loop below is
            ' bounded to these 49 rows.
            Dim SkillListKitchen(,) As Object = { _
            {"ネコの暴れ撃ち", 3, 136}, _
            {"ネコの医療術", 3, 125}, _
            {"ネコの運搬の超人", 3, 126}, _
            {"ネコの運搬の鉄人", 2, 112}, _
            {"ネコの起上がり術【小】", 2, 114}, _
            {"ネコの起上がり術【大】", 4, 140}, _
            {"ネコのおまけ術", 4, 138}, _
            {"ネコの解体術【小】", 4, 139}, _
            {"ネコの解体術【大】", 5, 148}, _
            {"ネコの解体の鉄人", 2, 113}, _
            {"ネコの火事場力", 3, 127}, _
            {"ネコの火薬術", 3, 128}, _
            {"ネコのカリスマ", 1, 101}, _
            {"ネコの換算術", 3, 129}, _
            {"ネコの気球召喚術", 1, 103}, _
            {"ネコのKO術", 4, 137}, _
            {"ネコの拳闘術", 1, 104}, _
            {"ネコの道具倹約術", 2, 121}, _
            {"ネコの工事術", 2, 115}, _
            {"ネコの交渉術", 1, 105}, _
            {"ネコのゴリ押し術", 3, 123}, _
            {"ネコの採取術", 4, 141}, _
            {"ネコの射撃術", 3, 130}, _
            {"ネコの蹴脚術", 1, 106}, _
            {"ネコの食事術", 2, 116}, _
            {"ネコの吹奏術", 1, 107}, _
            {"ネコの体術【小】", 2, 117}, _
            {"ネコの体術【大】", 3, 132}, _
            {"ネコの胆力", 1, 108}, _
            {"ネコの着地術", 2, 118}, _
            {"ネコの調合術【小】", 2, 119}, _
            {"ネコの調合術【大】", 3, 133}, _
            {"ネコの調理術", 1, 109}, _
            {"ネコのツタ登りの超人", 2, 111}, _
            {"ネコのツタ登りの鉄人", 1, 102}, _
            {"ネコの逃走術", 3, 134}, _
            {"ネコの投擲術", 2, 120}, _
            {"ネコの特殊攻撃術", 4, 143}, _
            {"ネコの鈍器殴打", 1, 110}, _
            {"ネコのはじかれ上手", 3, 124}, _
            {"ネコの秘境探索術", 4, 144}, _
            {"ネコの拾い物術", 3, 131}, _
            {"ネコの舞踏術", 3, 135}, _
            {"ネコの防御術【小】", 2, 122}, _
            {"ネコの防御術【大】", 4, 145}, _
            {"ネコの弱いの来い！", 4, 142}, _
            {"招きネコの金運", 4, 146}, _
            {"招きネコの激運", 5, 149}, _
            {"招きネコの幸運", 4, 147}}

            ' Column 0 is a key, and columns 1 to 3 are the shares for the highest, middle and
            ' lowest ranked skill. Four-digit keys are the limit followed by three classes in
            ' descending order, so 3221 means limit 3 with classes 2, 2, 1. Ten-digit keys are the
            ' limit followed by three ids in descending order. A row of 0, 0, 0 still matches, so
            ' its type shows but every slot gets chance 0. Both key loops are bounded to these 207
            ' rows.
            Dim SelectionProbabilityKitchen(,) As Decimal = { _
            {1106103101, 0.35, 0.3, 0.35}, _
            {1124114107, 0.2, 0.2, 0.6}, _
            {1125119104, 0.2, 0.25, 0.55}, _
            {1127121111, 0.25, 0.35, 0.4}, _
            {1128125113, 0.25, 0.25, 0.5}, _
            {1129117102, 0.25, 0.3, 0.45}, _
            {1130126119, 0.3, 0.25, 0.45}, _
            {1133130110, 0.1, 0.15, 0.75}, _
            {1134116103, 0.2, 0.2, 0.6}, _
            {1136130127, 0.3, 0.25, 0.45}, _
            {1136133110, 0.15, 0.1, 0.75}, _
            {1139124105, 0.1, 0.4, 0.5}, _
            {1139124113, 0.2, 0.15, 0.65}, _
            {1139133114, 0.2, 0.2, 0.6}, _
            {1140126109, 0.1, 0.15, 0.75}, _
            {1140132104, 0.1, 0.15, 0.75}, _
            {1141126112, 0.1, 0.1, 0.8}, _
            {1141129103, 0.2, 0.2, 0.6}, _
            {1142132125, 0.35, 0.4, 0.25}, _
            {1142134105, 0.25, 0.25, 0.5}, _
            {1143129108, 0.1, 0.4, 0.5}, _
            {1143132101, 0.15, 0.2, 0.65}, _
            {1144140111, 0.15, 0.4, 0.45}, _
            {1144143121, 0.2, 0.25, 0.55}, _
            {1145122117, 0.1, 0.15, 0.75}, _
            {1145128108, 0.1, 0.15, 0.75}, _
            {1145142102, 0.4, 0.1, 0.5}, _
            {1147122120, 0.25, 0.3, 0.45}, _
            {1148116112, 0.1, 0.15, 0.75}, _
            {1148128109, 0.1, 0.15, 0.75}, _
            {1148141101, 0.1, 0.15, 0.75}, _
            {1149134106, 0.1, 0.15, 0.75}, _
            {1149136120, 0.1, 0.4, 0.5}, _
            {1149147107, 0.1, 0.15, 0.75}, _
            {2106103101, 0.35, 0.3, 0.35}, _
            {2124114107, 0.25, 0.25, 0.5}, _
            {2125119104, 0.25, 0.3, 0.45}, _
            {2127121111, 0.3, 0.35, 0.35}, _
            {2128125113, 0.35, 0.3, 0.35}, _
            {2129117102, 0.3, 0.35, 0.35}, _
            {2130126119, 0.35, 0.3, 0.35}, _
            {2133130110, 0.2, 0.2, 0.6}, _
            {2134116103, 0.25, 0.25, 0.5}, _
            {2136130127, 0.35, 0.3, 0.35}, _
            {2136133110, 0.2, 0.15, 0.65}, _
            {2139124105, 0.1, 0.4, 0.5}, _
            {2139124113, 0.25, 0.2, 0.55}, _
            {2139133114, 0.25, 0.25, 0.5}, _
            {2140126109, 0.15, 0.2, 0.65}, _
            {2140132104, 0.2, 0.2, 0.6}, _
            {2141126112, 0.2, 0.2, 0.6}, _
            {2141129103, 0.25, 0.25, 0.5}, _
            {2142132125, 0.35, 0.4, 0.25}, _
            {2142134105, 0.3, 0.35, 0.35}, _
            {2143129108, 0.15, 0.4, 0.45}, _
            {2143132101, 0.2, 0.25, 0.55}, _
            {2144140111, 0.25, 0.35, 0.4}, _
            {2144143121, 0.25, 0.3, 0.45}, _
            {2145122117, 0.2, 0.25, 0.55}, _
            {2145128108, 0.15, 0.2, 0.65}, _
            {2145142102, 0.4, 0.15, 0.45}, _
            {2147122120, 0.3, 0.35, 0.35}, _
            {2148116112, 0.1, 0.4, 0.5}, _
            {2148128109, 0.15, 0.2, 0.65}, _
            {2148141101, 0.1, 0.4, 0.5}, _
            {2149134106, 0.1, 0.4, 0.5}, _
            {2149136120, 0.15, 0.4, 0.45}, _
            {2149147107, 0.1, 0.15, 0.75}, _
            {3106103101, 0.35, 0.3, 0.35}, _
            {3124114107, 0.3, 0.3, 0.4}, _
            {3125119104, 0.3, 0.35, 0.35}, _
            {3127121111, 0.3, 0.35, 0.35}, _
            {3128125113, 0.4, 0.35, 0.25}, _
            {3129117102, 0.35, 0.4, 0.25}, _
            {3130126119, 0.4, 0.35, 0.25}, _
            {3133130110, 0.3, 0.35, 0.35}, _
            {3134116103, 0.3, 0.3, 0.4}, _
            {3136130127, 0.4, 0.35, 0.25}, _
            {3136133110, 0.25, 0.2, 0.55}, _
            {3139124105, 0.15, 0.4, 0.45}, _
            {3139124113, 0.35, 0.35, 0.3}, _
            {3139133114, 0.3, 0.3, 0.4}, _
            {3140126109, 0.25, 0.35, 0.4}, _
            {3140132104, 0.25, 0.25, 0.5}, _
            {3141126112, 0.3, 0.3, 0.4}, _
            {3141129103, 0.3, 0.35, 0.35}, _
            {3142132125, 0.35, 0.4, 0.25}, _
            {3142134105, 0.35, 0.4, 0.25}, _
            {3143129108, 0.25, 0.35, 0.4}, _
            {3143132101, 0.25, 0.3, 0.45}, _
            {3144140111, 0.3, 0.35, 0.35}, _
            {3144143121, 0.3, 0.35, 0.35}, _
            {3145122117, 0.35, 0.4, 0.25}, _
            {3145128108, 0.25, 0.3, 0.45}, _
            {3145142102, 0.35, 0.25, 0.4}, _
            {3147122120, 0.35, 0.4, 0.25}, _
            {3148116112, 0.15, 0.55, 0.3}, _
            {3148128109, 0.2, 0.25, 0.55}, _
            {3148141101, 0.15, 0.4, 0.45}, _
            {3149134106, 0.15, 0.4, 0.45}, _
            {3149136120, 0.15, 0.55, 0.3}, _
            {3149147107, 0.25, 0.3, 0.45}, _
            {1111, 0.3, 0.35, 0.35}, _
            {1211, 0, 0, 0}, _
            {1221, 0.2, 0.2, 0.6}, _
            {1222, 0.3, 0.35, 0.35}, _
            {1311, 0, 0, 0}, _
            {1321, 0.2, 0.25, 0.55}, _
            {1322, 0.15, 0.4, 0.45}, _
            {1331, 0, 0, 0}, _
            {1332, 0.2, 0.2, 0.6}, _
            {1333, 0.3, 0.35, 0.35}, _
            {1411, 0, 0, 0}, _
            {1421, 0.1, 0.15, 0.75}, _
            {1422, 0.15, 0.4, 0.45}, _
            {1431, 0, 0, 0}, _
            {1432, 0.2, 0.25, 0.55}, _
            {1433, 0.15, 0.4, 0.45}, _
            {1441, 0, 0, 0}, _
            {1442, 0.2, 0.2, 0.6}, _
            {1443, 0.2, 0.2, 0.6}, _
            {1444, 0, 0, 0}, _
            {1511, 0.1, 0.4, 0.5}, _
            {1521, 0.1, 0.15, 0.75}, _
            {1522, 0, 0, 0}, _
            {1531, 0, 0, 0}, _
            {1532, 0.1, 0.15, 0.75}, _
            {1533, 0.1, 0.4, 0.5}, _
            {1541, 0.1, 0.15, 0.75}, _
            {1542, 0, 0, 0}, _
            {1543, 0, 0, 0}, _
            {1544, 0, 0, 0}, _
            {1551, 0, 0, 0}, _
            {1552, 0, 0, 0}, _
            {1553, 0, 0, 0}, _
            {1554, 0, 0, 0}, _
            {1555, 0, 0, 0}, _
            {2111, 0.3, 0.35, 0.35}, _
            {2211, 0, 0, 0}, _
            {2221, 0.25, 0.25, 0.5}, _
            {2222, 0.3, 0.35, 0.35}, _
            {2311, 0, 0, 0}, _
            {2321, 0.25, 0.3, 0.45}, _
            {2322, 0.25, 0.35, 0.4}, _
            {2331, 0, 0, 0}, _
            {2332, 0.25, 0.25, 0.5}, _
            {2333, 0.3, 0.35, 0.35}, _
            {2411, 0, 0, 0}, _
            {2421, 0.15, 0.2, 0.65}, _
            {2422, 0.25, 0.35, 0.4}, _
            {2431, 0, 0, 0}, _
            {2432, 0.25, 0.3, 0.45}, _
            {2433, 0.25, 0.35, 0.4}, _
            {2441, 0, 0, 0}, _
            {2442, 0.25, 0.25, 0.5}, _
            {2443, 0.25, 0.25, 0.5}, _
            {2444, 0, 0, 0}, _
            {2511, 0.1, 0.4, 0.5}, _
            {2521, 0.1, 0.4, 0.5}, _
            {2522, 0, 0, 0}, _
            {2531, 0, 0, 0}, _
            {2532, 0.15, 0.2, 0.65}, _
            {2533, 0.15, 0.4, 0.45}, _
            {2541, 0.15, 0.2, 0.65}, _
            {2542, 0, 0, 0}, _
            {2543, 0, 0, 0}, _
            {2544, 0, 0, 0}, _
            {2551, 0, 0, 0}, _
            {2552, 0, 0, 0}, _
            {2553, 0, 0, 0}, _
            {2554, 0, 0, 0}, _
            {2555, 0, 0, 0}, _
            {3111, 0.3, 0.35, 0.35}, _
            {3211, 0, 0, 0}, _
            {3221, 0.3, 0.3, 0.4}, _
            {3222, 0.3, 0.35, 0.35}, _
            {3311, 0, 0, 0}, _
            {3321, 0.3, 0.35, 0.35}, _
            {3322, 0.3, 0.35, 0.35}, _
            {3331, 0, 0, 0}, _
            {3332, 0.3, 0.3, 0.4}, _
            {3333, 0.3, 0.35, 0.35}, _
            {3411, 0, 0, 0}, _
            {3421, 0.2, 0.2, 0.6}, _
            {3422, 0.3, 0.35, 0.35}, _
            {3431, 0, 0, 0}, _
            {3432, 0.3, 0.35, 0.35}, _
            {3433, 0.3, 0.35, 0.35}, _
            {3441, 0, 0, 0}, _
            {3442, 0.3, 0.3, 0.4}, _
            {3443, 0.3, 0.3, 0.4}, _
            {3444, 0, 0, 0}, _
            {3511, 0.15, 0.4, 0.45}, _
            {3521, 0.15, 0.55, 0.3}, _
            {3522, 0, 0, 0}, _
            {3531, 0, 0, 0}, _
            {3532, 0.2, 0.25, 0.55}, _
            {3533, 0.25, 0.35, 0.4}, _
            {3541, 0.2, 0.25, 0.55}, _
            {3542, 0, 0, 0}, _
            {3543, 0, 0, 0}, _
            {3544, 0, 0, 0}, _
            {3551, 0, 0, 0}, _
            {3552, 0, 0, 0}, _
            {3553, 0, 0, 0}, _
            {3554, 0, 0, 0}, _
            {3555, 0, 0, 0}}

            ' The SkillClass arrays hold skill classes and the SkillId arrays hold skill ids.
            ' Index 0 to 2 is the skill slot, which maps to grid columns 3 to 5.
            Dim SkillClass1(2) As Integer
            ' Holds one id per slot, parallel to the class array, with 0 for an empty or unmatched
            ' name.
            Dim SkillId1(2) As Integer
            ' Receives copies in slot order, because the class and id arrays are sorted in place
            ' before shares are handed out.
            Dim SkillClass2() As Integer
            Dim SkillId2() As Integer
            Dim LoopKitchen1 As Integer, LoopKitchen2 As Integer
            ' Serves first as the step counter and later as the running product of misses; being
            ' Object lets it hold both.
            Dim LoopStep As Object
            ' The base chance from level and rank; each slot's chance is this value times the
            ' share the key row gives it.
            Dim Probability As Decimal
            ' Holds 1 to 3 from the level table, or 0 if no level row matched. It leads every key,
            ' and a leading 0 drops out of the number, leaving a key that no table row has.
            Dim AdmissionLimit As Integer

            For LoopKitchen1 = 0 To 4
                ' Each row starts from nothing, so an empty cell or an unmatched level and rank
                ' takes no class, id, chance or limit from the row above, and a row that matches
                ' no key keeps no type, shares or chances from before.
                ReDim SkillClass1(2), SkillId1(2)
                Probability = 0
                AdmissionLimit = 0
                ' Array.Clear counts elements in storage order across both dimensions. Offset
                ' LoopKitchen1 * 3 with length 3 therefore clears only this row, as long as each
                ' row holds the three entries the indexing below uses.
                Array.Clear(KitchenMovementProbability, LoopKitchen1 * 3, 3)
                For LoopKitchen2 = 6 To 9
                    DataGridViewKitchenMovementProbability.Item(LoopKitchen2, LoopKitchen1).Value = Nothing
                Next LoopKitchen2
                For LoopKitchen2 = 0 To 69
                    ' Level and rank must both match the same table row. The loop does not stop at
                    ' the hit, but each pair appears once, so at most one row sets the values.
                    If DataGridViewKitchenMovementProbability.Item(1, LoopKitchen1).Value = KitchenMovementProbabilityFacilityLevel(LoopKitchen2, 0) AndAlso DataGridViewKitchenMovementProbability.Item(2, LoopKitchen1).Value = KitchenMovementProbabilityFacilityLevel(LoopKitchen2, 1) Then
                        Probability = CDec(KitchenMovementProbabilityFacilityLevel(LoopKitchen2, 2))
                        AdmissionLimit = CInt(KitchenMovementProbabilityFacilityLevel(LoopKitchen2, 3))
                    End If
                Next LoopKitchen2
                ' The ElseIf chain tests the slots in order. A name entered in two slots of one
                ' row fills only the first, and the later slot keeps class and id 0.
                For LoopKitchen2 = 0 To 48
                    If DataGridViewKitchenMovementProbability.Item(3, LoopKitchen1).Value = SkillListKitchen(LoopKitchen2, 0) Then
                        SkillClass1(0) = CInt(SkillListKitchen(LoopKitchen2, 1))
                        SkillId1(0) = CInt(SkillListKitchen(LoopKitchen2, 2))
                    ElseIf DataGridViewKitchenMovementProbability.Item(4, LoopKitchen1).Value = SkillListKitchen(LoopKitchen2, 0) Then
                        SkillClass1(1) = CInt(SkillListKitchen(LoopKitchen2, 1))
                        SkillId1(1) = CInt(SkillListKitchen(LoopKitchen2, 2))
                    ElseIf DataGridViewKitchenMovementProbability.Item(5, LoopKitchen1).Value = SkillListKitchen(LoopKitchen2, 0) Then
                        SkillClass1(2) = CInt(SkillListKitchen(LoopKitchen2, 1))
                        SkillId1(2) = CInt(SkillListKitchen(LoopKitchen2, 2))
                    End If
                Next LoopKitchen2
                ' Copies are taken before sorting so that each slot can still be found by its own
                ' class or id when shares are assigned.
                SkillClass2 = CType(SkillClass1.Clone, Integer())
                SkillId2 = CType(SkillId1.Clone, Integer())
                ' An ascending sort puts the highest value at index 2, so keys and steps read
                ' indexes 2, 1, 0 to go from highest to lowest.
                Array.Sort(SkillClass1)
                Array.Sort(SkillId1)

                For LoopKitchen2 = 0 To 206
                    ' For example, limit 2 and slot classes 2, 3, 1 sort to 1, 2, 3. The key text
                    ' is "2" & "3" & "2" & "1", or 2321, which matches the row with shares 0.25,
                    ' 0.3, 0.45. An empty slot adds a 0 digit, and no four-digit key contains 0.
                    ' CDbl turns both sides into numbers before comparing.
                    If CDbl(SelectionProbabilityKitchen(LoopKitchen2, 0)) = CDbl(AdmissionLimit & SkillClass1(2) & SkillClass1(1) & SkillClass1(0)) Then
                        ' In that example the label reads "321型", the classes from highest to
                        ' lowest.
                        DataGridViewKitchenMovementProbability.Item(6, LoopKitchen1).Value = SkillClass1(2) & SkillClass1(1) & SkillClass1(0) & "型"
                        ' -1 marks a slot that has no share yet. The sorted classes are the slot
                        ' classes reordered, so the three steps below give every slot a value and
                        ' no -1 remains.
                        KitchenMovementProbability(LoopKitchen1, 0) = -1
                        KitchenMovementProbability(LoopKitchen1, 1) = -1
                        KitchenMovementProbability(LoopKitchen1, 2) = -1
                        ' Step k takes share column k+1 for the k-th highest class and gives it to
                        ' the first slot that has that class and is still -1. With equal classes,
                        ' the "= -1" check sends each step to a different slot, left to right. For
                        ' example, slot classes 2, 2, 1 sort to 1, 2, 2. Step 0 fills slot 0, step
                        ' 1 skips slot 0 (now set) and fills slot 1, and step 2 fills slot 2.
                        For LoopStep = 0 To 2
                            If SkillClass2(0) = SkillClass1(2 - LoopStep) AndAlso KitchenMovementProbability(LoopKitchen1, 0) = -1 Then
                                ' Continuing the example with base chance 0.24 (LV6, ★×2), step 0
                                ' gives class 3 to slot 1 for 0.24 × 0.25 = 0.06. Step 1 gives
                                ' class 2 to slot 0 for 0.072, and step 2 gives class 1 to slot 2
                                ' for 0.108.
                                KitchenMovementProbability(LoopKitchen1, 0) = Probability * SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1)
                                ' The cell shows the share alone, truncated by Fix, so slot 0 in
                                ' the example shows "30%" rather than its product with the base
                                ' chance.
                                DataGridViewKitchenMovementProbability.Item(7, LoopKitchen1).Value = Fix(SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1) * 100) & "%"
                            ElseIf SkillClass2(1) = SkillClass1(2 - LoopStep) AndAlso KitchenMovementProbability(LoopKitchen1, 1) = -1 Then
                                KitchenMovementProbability(LoopKitchen1, 1) = Probability * SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1)
                                DataGridViewKitchenMovementProbability.Item(8, LoopKitchen1).Value = Fix(SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1) * 100) & "%"
                            ElseIf SkillClass2(2) = SkillClass1(2 - LoopStep) AndAlso KitchenMovementProbability(LoopKitchen1, 2) = -1 Then
                                KitchenMovementProbability(LoopKitchen1, 2) = Probability * SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1)
                                DataGridViewKitchenMovementProbability.Item(9, LoopKitchen1).Value = Fix(SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1) * 100) & "%"
                            End If
                        Next LoopStep
                    End If
                Next LoopKitchen2
                ' This runs after the class match, so a fixed-combination hit replaces the type
                ' label and all three chances from that match. It needs no "= -1" check because ids
                ' from different table rows are all distinct.
                For LoopKitchen2 = 0 To 206
                    ' Ids have three digits, so with all three slots filled the key has ten
                    ' digits; limit 1 with ids 106, 103, 101 gives 1106103101. An empty slot adds
                    ' "0" instead, which gives a key of 4, 6 or 8 digits, and no such key appears
                    ' among the ten-digit rows.
                    If CDbl(SelectionProbabilityKitchen(LoopKitchen2, 0)) = CDbl(AdmissionLimit & SkillId1(2) & SkillId1(1) & SkillId1(0)) Then
                        DataGridViewKitchenMovementProbability.Item(6, LoopKitchen1).Value = "固定型"
                        For LoopStep = 0 To 2
                            ' In that example, step 0 gives share 0.35 to the slot holding id 106,
                            ' step 1 gives 0.3 to id 103, and step 2 gives 0.35 to id 101,
                            ' whatever slots they sit in.
                            If SkillId2(0) = SkillId1(2 - LoopStep) Then
                                KitchenMovementProbability(LoopKitchen1, 0) = Probability * SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1)
                                DataGridViewKitchenMovementProbability.Item(7, LoopKitchen1).Value = Fix(SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1) * 100) & "%"
                            ElseIf SkillId2(1) = SkillId1(2 - LoopStep) Then
                                KitchenMovementProbability(LoopKitchen1, 1) = Probability * SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1)
                                DataGridViewKitchenMovementProbability.Item(8, LoopKitchen1).Value = Fix(SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1) * 100) & "%"
                            ElseIf SkillId2(2) = SkillId1(2 - LoopStep) Then
                                KitchenMovementProbability(LoopKitchen1, 2) = Probability * SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1)
                                DataGridViewKitchenMovementProbability.Item(9, LoopKitchen1).Value = Fix(SelectionProbabilityKitchen(LoopKitchen2, LoopStep + 1) * 100) & "%"
                            End If
                        Next LoopStep
                    End If
                Next LoopKitchen2
            Next LoopKitchen1

            ' Gathers all fifteen skill cells from the five rows so that each distinct name can be
            ' scored once across every row it appears in.
            Dim SkillNames As New ArrayList
            For LoopKitchen1 = 0 To 4
                SkillNames.Add(DataGridViewKitchenMovementProbability.Item(3, LoopKitchen1).Value)
                SkillNames.Add(DataGridViewKitchenMovementProbability.Item(4, LoopKitchen1).Value)
                SkillNames.Add(DataGridViewKitchenMovementProbability.Item(5, LoopKitchen1).Value)
            Next LoopKitchen1
            ' Sorting places equal names side by side, so the loop below only compares neighbours.
            ' The loop runs from index 1 and always has fifteen items to start with.
            SkillNames.Sort()
            LoopKitchen2 = 1
            Do
                ' After RemoveAt the next item shifts into the same index, so the index advances
                ' only when the neighbours differ; otherwise a run of three equal names would
                ' leave one duplicate.
                If SkillNames(LoopKitchen2) = SkillNames(LoopKitchen2 - 1) Then
                    SkillNames.RemoveAt(LoopKitchen2)
                Else
                    LoopKitchen2 = LoopKitchen2 + 1
                End If
            Loop While LoopKitchen2 <= SkillNames.Count - 1

            ' The list is emptied first so it shows only the names from the current grid.
            CheckedListBoxKitchenMovementProbability.Items.Clear()
            For LoopKitchen2 = 0 To SkillNames.Count - 1
                ' LoopStep is reused here as the product of each row's chance of not picking this
                ' name, starting from 1.
                LoopStep = 1
                For LoopKitchen1 = 0 To 4
                    ' Within a row only the first column holding the name counts, in line with the
                    ' name lookup above, which gave its class and id to the first slot only. Rows
                    ' without the name leave the product unchanged.
                    If SkillNames(LoopKitchen2) = DataGridViewKitchenMovementProbability.Item(3, LoopKitchen1).Value Then
                        LoopStep = LoopStep * (1 - KitchenMovementProbability(LoopKitchen1, 0))
                    ElseIf SkillNames(LoopKitchen2) = DataGridViewKitchenMovementProbability.Item(4, LoopKitchen1).Value Then
                        LoopStep = LoopStep * (1 - KitchenMovementProbability(LoopKitchen1, 1))
                    ElseIf SkillNames(LoopKitchen2) = DataGridViewKitchenMovementProbability.Item(5, LoopKitchen1).Value Then
                        LoopStep = LoopStep * (1 - KitchenMovementProbability(LoopKitchen1, 2))
                    Else
                    End If
                Next LoopKitchen1
                ' One minus the product is the chance that at least one row picks the name, with
                ' the rows treated as independent. For example, chances 0.06 and 0.1 give 1 − 0.94
                ' × 0.9 = 0.154, which Fix truncates to "15％｜" followed by the name.
                CheckedListBoxKitchenMovementProbability.Items.Add(Fix((1 - LoopStep) * 100) & "％｜" & SkillNames(LoopKitchen2))
            Next LoopKitchen2
            ' Setting Sorted after the adds makes the list box reorder its entries by item text,
            ' which begins with the percent, so the order follows that text character by
            ' character.
            CheckedListBoxKitchenMovementProbability.Sorted = True
        Catch
            MsgBox("計算部でエラー")
        End Try
    End Sub

End Class
