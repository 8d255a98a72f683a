Option Strict Off
Option Explicit On
Imports NorleNix
Imports NorleNix.Language
Imports NorleNix.Module_Common
Imports System.Drawing.Drawing2D
Imports System.Math


Partial Public Class Frm_UserPage_HGM7100N
    Inherits Form

    ''' <summary>
    ''' Fills the palette of display items for the current language. Every leaf gets its item number
    ''' as a string key, and every group gets a word key that the following lines use to look the
    ''' group up again. The three language branches add the same keys, node types and second
    ''' arguments in the same order; only the captions differ. Any change to an item has to be made
    ''' in all three branches, or the tree will hold different items depending on the language.
    ''' </summary>
    Private Sub LoadTreeview()
        ' Clearing first means a repeated call starts from an empty tree. The string indexer
        ' returns the first node with a matching key, so a group left over from an earlier fill
        ' would take the new children. A second set of headers with the same keys would stay
        ' empty.
        TreeView1.Nodes.Clear()
        ' BeginUpdate holds back repainting until the matching EndUpdate at the end of the method,
        ' so the many additions below cause a single redraw rather than one per node.
        TreeView1.BeginUpdate()

        ' Only CHINESE and TRCHINESE get their own captions. Every other language value falls to
        ' the English branch below.
        If Common.Language = NorleNix.Common._Language.CHINESE Then

            ' In this method the second argument is nonzero only on _Icon entries. All icon
            ' entries of one group share the same number: 1 for Gen, 2 for Mains and 3 for Load.
            ' Outside those groups the number varies by quantity, e.g. 8 for both temperatures and
            ' 9 for both levels. The extra parentheses around TreeView1.Nodes pass it as an
            ' expression, so even a ByRef parameter in AddNode could not replace the collection.
            ' These three top-level items have no group: key "1" is the status row, "255" the
            ' alarm page and "254" the user page.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.StatusRow, "1", "状态行")
            ' The alarm entry goes straight into the root collection, like the status row, so it
            ' needs no header lookup. A misspelled group key further down cannot stop it from
            ' being added. Its key, 255, is far above 208, the highest leaf key this method uses,
            ' so it cannot clash with a leaf number.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.FullPage_Alarm, "255", "报警页")
            ' The user page is the last of the three ungrouped entries. Every branch adds these
            ' three before its first group header, so they head the tree in the order status row,
            ' alarm page, user page, whatever the language.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.FullPage_UserPage, "254", "用户信息页")
            ' Child lines reach this header through TreeNodeCollection's string indexer. That
            ' lookup ignores case and returns Nothing when no node has the key. So the header must
            ' be added before its children, and each child line must spell the key exactly as it
            ' is added here, or the following ".Nodes" throws NullReferenceException. Word keys
            ' that differ only in case would collide, and the indexer returns the first match.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "DateTime", "日期时间")
            ' The date and time item is offered only as a full-row value, with no string, half-row
            ' or icon form. Key 116 sits between the Load keys (which end at 112) and the
            ' Maintenance keys (which start at 117). The position of a node in the tree depends
            ' only on the order of these calls, not on its key.
            AddNode((TreeView1.Nodes("DateTime").Nodes), 0, Enum_NodeType.FullRow_Value, "116", "2016-09-27 2 14:46:53 ")

            ' Gen items use keys 2 to 29, except 24. The group key "Gen" is looked up on every
            ' child line below, so renaming it means changing every one of those lines as well.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Gen", "发电")
            ' Groups that show three values at once offer only full-row forms. They take three
            ' consecutive keys in the order FullRow_Str, FullRow_Icon, FullRow_Value: 2, 3, 4
            ' here, then 5 to 7 and 8 to 10.
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "Gen3PPVolt", "发电三相相电压")
            ' The full-row sample captions fill 22 columns if each Chinese glyph, "°" and "℃"
            ' counts as two columns and every ASCII character as one. The English "Gens(L-N)"
            ' takes 9 columns and "220 220 220V " takes 13, giving 22. Here "发电" takes 4 columns,
            ' the same as "Gens", so the total is also 22. Keep that width when editing a full-row
            ' caption in any branch, so that values line up with the others in the list.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "2", "发电(L-N)220 220 220V ")
            ' This icon caption leaves out the "发电" label and keeps the rest of the row text. The
            ' value-only form on the next line replaces the label with spaces instead.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes), 1, Enum_NodeType.FullRow_Icon, "3", "(L-N)220 220 220V ")
            ' The icon form above and this value form both take 18 columns, four fewer than the
            ' 22-column string form. Four is exactly the width of "发电", so dropping the label is
            ' the only change in width. The five spaces here stand in the place of "(L-N)", so the
            ' three numbers sit in the same columns in both forms.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "4", "     220 220 220V ")
            ' The two-phase three-wire group has the same three full-row forms in the same order
            ' as the group above. It takes the next three keys, 5 to 7, with no gap between the
            ' two groups.
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "Gen2P3LVolt", "发电二相三线电压")
            ' With no "(L-N)" or "(L-L)" tag, five spaces fill that slot: 4 columns of "发电", 5
            ' spaces and the 13-column "110 110 220V " make 22. The three values therefore start
            ' in the same column as in keys 2 and 8.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "5", "发电     110 110 220V ")
            ' There is no tag to keep, so this icon caption is the same 18-column text as the
            ' value caption on the next line. Only the node type, the key and the nonzero second
            ' argument separate the two entries.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes), 1, Enum_NodeType.FullRow_Icon, "6", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "7", "     110 110 220V ")
            ' The three-phase line-voltage group closes the three-key full-row block at 8 to 10.
            ' The single-value groups start straight after it at 11, so no spare number is left
            ' between the multi-value and single-value Gen blocks.
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "Gen3PLVolt", "发电三相线电压")
            ' "(L-L)" is 5 columns, the same as "(L-N)" in key 2, so this caption also adds up to
            ' 4 + 5 + 13 = 22. Only the tag and the sample voltages differ from the phase-voltage
            ' row.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "8", "发电(L-L)380 380 380V ")
            ' As with key 3, the icon caption keeps the "(L-L)" tag and drops only the 4-column
            ' label, leaving 18 columns.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes), 1, Enum_NodeType.FullRow_Icon, "9", "(L-L)380 380 380V ")
            ' Key 10 is the last of the three-value Gen keys. Its caption is five spaces plus "380
            ' 380 380V ", 18 columns, the same width as the icon form above.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "10", "     380 380 380V ")
            ' Single-value groups take four consecutive keys in a fixed order: FullRow_Str,
            ' HalfRow_Str, HalfRow_Icon, HalfRow_Value. Here that is 11, 12, 13 and 14. A group
            ' without one of these forms leaves its number unused rather than closing the gap.
            ' This way a key's position in its block still matches the form it stands for.
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenAPVolt", "发电A相电压")
            ' "(L1-N)" is 6 columns, one more than "(L-N)", so seven spaces rather than five come
            ' before the value: 4 + 6 + 7 + 5 = 22. The single value ends in column 22, the same
            ' column where the last of the three values ends in the multi-value rows.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "11", "发电(L1-N)       220V ")
            ' The half-row sample captions fill 11 columns under the same counting. "Gens  220V "
            ' is 4 + 2 + 5 = 11, and "发电  220V " gives 4 + 2 + 5 = 11 because its two glyphs count
            ' double.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "12", "发电  220V ")
            ' This icon caption is the half-row string with its 4-column label removed: 11 − 4 = 7
            ' columns, made of two spaces and "220V ".
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 1, Enum_NodeType.HalfRow_Icon, "13", "  220V ")
            ' The value form uses the same 7-column text as the icon, so again only the type, the
            ' key and the second argument tell them apart. Key 14 closes the four-key block that
            ' began at 11.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "14", "  220V ")
            ' The average phase-voltage group takes the next four-key block, 15 to 18, with its
            ' forms in the same order as the group above.
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenAveragePVolt", "发电平均相电压")
            ' "(LN AVG)" is 8 columns, which leaves five spaces before the value: 4 + 8 + 5 + 5 =
            ' 22.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "15", "发电(LN AVG)     220V ")
            ' This half-row string is exactly the same text as key 12 in the phase-A group. Only
            ' the key, 16 against 12, distinguishes the two entries.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "16", "发电  220V ")
            ' The icon and value captions in this group start with three spaces, which gives 8
            ' columns in all.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 1, Enum_NodeType.HalfRow_Icon, "17", "   220V ")
            ' Key 18 ends this block, and the next group starts at 19.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "18", "   220V ")
            ' Average line voltage takes 19 to 22. This is the last Gen group with all four
            ' single-value forms.
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenAverageLVolt", "发电平均线电压")
            ' The arithmetic is the same as for key 15, 4 + 8 + 5 + 5 = 22, with the sample 380 in
            ' place of 220.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "19", "发电(LL AVG)     380V ")
            ' "发电  380V " is 4 + 2 + 5 = 11 columns, the half-row width.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "20", "发电  380V ")
            ' Like every other Gen icon, icon 21 passes 1 as its second argument. Its caption is
            ' the 8-column form used in the average-phase group.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 1, Enum_NodeType.HalfRow_Icon, "21", "   380V ")
            ' Key 22 ends the block, so the frequency group's first key is 23.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "22", "   380V ")
            ' This group has no HalfRow_Str entry, so 24 is skipped and the icon keeps 25, its
            ' place in the four-key pattern. Key 24 is never added anywhere in this method.
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenFrequency", "发电频率")
            ' "发电频率:" takes 9 columns (four glyphs at two columns each, plus the colon), the same
            ' as "GensFreq:" in the English branch. Both full-row captions therefore reach 22 with
            ' the same "  50.0Hz     " tail.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes), 0, Enum_NodeType.FullRow_Str, "23", "发电频率:  50.0Hz     ")
            ' With no half-row string, this group offers only the icon and value forms at half-row
            ' width. Both use the 8-column caption " 50.0Hz ".
            AddNode((TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes), 1, Enum_NodeType.HalfRow_Icon, "25", " 50.0Hz ")
            ' Key 26 ends the frequency block that began at 23. The four-key spacing is kept even
            ' though 24 is absent.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes), 0, Enum_NodeType.HalfRow_Value, "26", " 50.0Hz ")
            ' The phase group returns to the three-key full-row pattern at 27 to 29, the last Gen
            ' keys. Keys 30 to 32 are never added in this method, so Mains starts at 33.
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenPhase", "发电相序")
            ' The degree sign counts as two columns here. "相序" (4) plus 5 spaces, then "0°" (3),
            ' "120°" (5) and "240°" (5), adds up to 22. The English "Phase    " also takes 9
            ' columns, so both captions start the angles in the same column.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes), 0, Enum_NodeType.FullRow_Str, "27", "相序     0°120°240°")
            ' The icon caption is three spaces followed by "0°120°240°", 3 + 13 = 16 columns. Like
            ' the full-row string it has no trailing space, because the string form already
            ' reaches column 22 with "240°".
            AddNode((TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes), 1, Enum_NodeType.FullRow_Icon, "28", "   0°120°240°")
            ' The value form repeats the 16-column icon text. Key 29 is the last Gen leaf.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes), 0, Enum_NodeType.FullRow_Value, "29", "   0°120°240°")
            ' The Mains items use the same layout as the Gen group, with every key shifted up by
            ' 31: 2→33, 11→42, 14→45, 23→54, 29→60. Mains also leaves 55 unused because 24 is
            ' unused in Gen. The _Icon entries here take 2 as their second argument, where the Gen
            ' entries take 1. Keep the offset and the gap when adding or moving a measurement in
            ' either group.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Mains", "市电")
            ' Each Mains subgroup mirrors the Gen subgroup in the same position, and its word key
            ' is the Gen key with "Gen" replaced by "Mains". The headers are also added in the
            ' same order, so Mains is displayed in the same order as Gen.
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "Mains3PPVolt", "市电三相相电压")
            ' Key 33 is 2 + 31. "市电" takes 4 columns, like "发电", so the caption keeps the
            ' 22-column sum of key 2.
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "33", "市电(L-N)220 220 220V ")
            ' Key 34 is 3 + 31. The caption is the same 18-column text as the Gen icon at key 3,
            ' so the key and the second argument are what separate the two.
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes), 2, Enum_NodeType.FullRow_Icon, "34", "(L-N)220 220 220V ")
            ' Key 35 is 4 + 31. The value text is also identical to its Gen counterpart.
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "35", "     220 220 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "Mains2P3LVolt", "市电二相三线电压")
            ' Key 36 is 5 + 31. "市电" and five spaces give the same 9 columns before the values as
            ' in key 5.
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "36", "市电     110 110 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes), 2, Enum_NodeType.FullRow_Icon, "37", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "38", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "Mains3PLVolt", "市电三相线电压")
            ' Key 39 is 8 + 31, and the caption again adds up to 4 + 5 + 13 = 22.
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "39", "市电(L-L)380 380 380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes), 2, Enum_NodeType.FullRow_Icon, "40", "(L-L)380 380 380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "41", "     380 380 380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsAPVolt", "市电A相电压")
            ' Key 42 is 11 + 31, which starts the first Mains four-key single-value block. Its
            ' caption has the same 4 + 6 + 7 + 5 layout as key 11.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "42", "市电(L1-N)       220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "43", "市电  220V ")
            ' Key 44 is 13 + 31. This icon caption starts with three spaces and is 8 columns wide.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 2, Enum_NodeType.HalfRow_Icon, "44", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "45", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsAveragePVolt", "市电平均相电压")
            ' Key 46 is 15 + 31, with the "(LN AVG)" layout of key 15.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "46", "市电(LN AVG)     220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "47", "市电  220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 2, Enum_NodeType.HalfRow_Icon, "48", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "49", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsAverageLVolt", "市电平均线电压")
            ' Key 50 is 19 + 31, so this block runs to 53, the mirror of Gen's 19 to 22.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "50", "市电(LL AVG)     380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "51", "市电  380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 2, Enum_NodeType.HalfRow_Icon, "52", "   380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "53", "   380V ")
            ' The Mains frequency block runs from 54 to 57, mirroring 23 to 26. It also has no
            ' half-row string.
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsFrequency", "市电频率")
            ' "市电频率:" takes 9 columns, the same as "发电频率:", so the 13-column tail brings this
            ' caption to 22 as well.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes), 0, Enum_NodeType.FullRow_Str, "54", "市电频率:  50.0Hz     ")
            ' Key 56 is 25 + 31, and its 8-column caption is the same as the Gen frequency icon's.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes), 2, Enum_NodeType.HalfRow_Icon, "56", " 50.0Hz ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes), 0, Enum_NodeType.HalfRow_Value, "57", " 50.0Hz ")
            ' The Mains phase block is 58 to 60, in the three-key full-row pattern.
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsPhase", "市电相序")
            ' This string caption carries no Mains label and is identical to key 27 in Gen. Only
            ' the key, 58 against 27, tells the two phase rows apart.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes), 0, Enum_NodeType.FullRow_Str, "58", "相序     0°120°240°")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes), 2, Enum_NodeType.FullRow_Icon, "59", "   0°120°240°")
            ' Key 60 is 29 + 31, the last Mains key. Keys 61 to 63 are never added in this method,
            ' so Load starts at 64.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes), 0, Enum_NodeType.FullRow_Value, "60", "   0°120°240°")
            ' Load items use keys 64 to 112. The numbers 81 to 89 and 104 are never added in this
            ' method. Load3PkW ends at 80 and LoadTotalkW starts at 90.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Load", "负载")
            ' The Load groups are numbered in one block of their own, starting at 64. Unlike
            ' Mains, they follow no offset from another group.
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "Load3PCurrent", "负载三相电流")
            ' "电流" takes 4 columns and "  0.0  0.0  0.0 A " takes 18, giving 22. Load3PCurrent and
            ' Load2PCurrent use identical captions and differ only in their keys, 64–66 against
            ' 67–69. The key, not the caption, tells the two items apart.
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "64", "电流  0.0  0.0  0.0 A ")
            ' The icon caption is 17 columns. That is the 22-column string without "电流" and one of
            ' the two spaces after it.
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes), 3, Enum_NodeType.FullRow_Icon, "65", " 0.0  0.0  0.0 A ")
            ' The value form reuses the 17-column icon text. Key 66 ends the three-key block.
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes), 0, Enum_NodeType.FullRow_Value, "66", " 0.0  0.0  0.0 A ")
            ' The header caption is the only text that differs between this group and
            ' Load3PCurrent. The leaf captions under both are identical.
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "Load2PCurrent", "负载二相三线电流")
            ' Key 67 is 64 + 3, which starts the next three-key full-row block.
            AddNode((TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "67", "电流  0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes), 3, Enum_NodeType.FullRow_Icon, "68", " 0.0  0.0  0.0 A ")
            ' Key 69 closes the two-phase current block, and the single-value current groups start
            ' at 70.
            AddNode((TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes), 0, Enum_NodeType.FullRow_Value, "69", " 0.0  0.0  0.0 A ")
            ' LoadMaxCurrent and LoadAPCurrent use the four-key single-value pattern, 70–73 and
            ' 74–77. Their half-row string captions are the same, so only the key separates them.
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadMaxCurrent", "负载最大电流")
            ' "(MAX)" is 5 columns, so seven spaces lead to "0.0 A ": 4 + 5 + 7 + 6 = 22.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "70", "电流(MAX)       0.0 A ")
            ' The half-row caption "电流 0.0 A " is 4 + 1 + 6 = 11 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 0, Enum_NodeType.HalfRow_Str, "71", "电流 0.0 A ")
            ' The icon and value captions in this group are "  0.0 A ", 8 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 3, Enum_NodeType.HalfRow_Icon, "72", "  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 0, Enum_NodeType.HalfRow_Value, "73", "  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadAPCurrent", "负载A相电流")
            ' "(L1)" is 4 columns, so eight spaces come before the value: 4 + 4 + 8 + 6 = 22.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "74", "电流(L1)        0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 0, Enum_NodeType.HalfRow_Str, "75", "电流 0.0 A ")
            ' In this group the icon and value captions start with a single space, which makes
            ' them 7 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 3, Enum_NodeType.HalfRow_Icon, "76", " 0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 0, Enum_NodeType.HalfRow_Value, "77", " 0.0 A ")
            ' Three-phase active power returns to the three-key full-row pattern at 78 to 80.
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "Load3PkW", "负载三相有功功率")
            ' "有功" is 4 columns, and each of the three sample zeros ends a 5-column field: 4 + 5 +
            ' 5 + 5, then "kW " for 3 more, gives 22.
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes), 0, Enum_NodeType.FullRow_Str, "78", "有功    0    0    0kW ")
            ' The icon caption drops the 4-column label and one space: "   0", "    0" and "
            ' 0kW " add up to 17 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes), 3, Enum_NodeType.FullRow_Icon, "79", "   0    0    0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes), 0, Enum_NodeType.FullRow_Value, "80", "   0    0    0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadTotalkW", "负载总有功功率")
            ' This full-row caption shows both the total kW and the percentage. The half-row value
            ' form (93) carries both as well, while the half-row string (91) and the icon (92)
            ' show only kW.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 0, Enum_NodeType.FullRow_Str, "90", "功率 0.0kW         0% ")
            ' "功率 0.0kW " is 4 + 1 + 5 + 1 = 11 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 0, Enum_NodeType.HalfRow_Str, "91", "功率 0.0kW ")
            ' The icon caption "  0.0kW " is 8 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 3, Enum_NodeType.HalfRow_Icon, "92", "  0.0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 0, Enum_NodeType.HalfRow_Value, "93", "0.0kW  0% ")
            ' Total reactive power takes the four-key block 94 to 97, with all four single-value
            ' forms.
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadTotalkvar", "负载总无功功率")
            ' "功率", eleven spaces and the 7-column "0.0kvar" make 4 + 11 + 7 = 22. The unit itself
            ' fills the last column, so there is no trailing space.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 0, Enum_NodeType.FullRow_Str, "94", "功率           0.0kvar")
            ' The simplified branch uses the Latin letter "Q" here instead of a Chinese label: 1 +
            ' 3 spaces + 7 = 11 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 0, Enum_NodeType.HalfRow_Str, "95", "Q   0.0kvar")
            ' The icon and value captions are " 0.0kvar", 8 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 3, Enum_NodeType.HalfRow_Icon, "96", " 0.0kvar")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 0, Enum_NodeType.HalfRow_Value, "97", " 0.0kvar")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadTotalkVA", "负载总视在功率")
            ' "功率", eleven spaces and "0.0kVA " add up to 4 + 11 + 7 = 22.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 0, Enum_NodeType.FullRow_Str, "98", "功率           0.0kVA ")
            ' This half-row string also uses a Latin label: "PS", two spaces and "0.0kVA " make 2
            ' + 2 + 7 = 11.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 0, Enum_NodeType.HalfRow_Str, "99", "PS  0.0kVA ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 3, Enum_NodeType.HalfRow_Icon, "100", " 0.0kVA ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 0, Enum_NodeType.HalfRow_Value, "101", " 0.0kVA ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadAveragePF", "负载平均功率因数")
            ' The power-factor group has no HalfRow_Icon entry, so 104 is left out and the value
            ' keeps 105. With no icon, every entry in this group takes 0 as its second argument.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes), 0, Enum_NodeType.FullRow_Str, "102", "PF            0.00    ")
            ' "PF  0.00   " is 2 + 2 + 4 + 3 = 11 columns, with three trailing spaces padding it
            ' to the half-row width.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes), 0, Enum_NodeType.HalfRow_Str, "103", "PF  0.00   ")
            ' The value caption is the string above with "PF" turned into spaces, still 11
            ' columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes), 0, Enum_NodeType.HalfRow_Value, "105", "    0.00   ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadPCT", "负载百分比")
            ' "功率", thirteen spaces and "100% " make 4 + 13 + 5 = 22.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 0, Enum_NodeType.FullRow_Str, "106", "功率             100% ")
            ' "功率  100% " is 4 + 2 + 5 = 11 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 0, Enum_NodeType.HalfRow_Str, "107", "功率  100% ")
            ' The icon and value captions are " 100% ", 6 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 3, Enum_NodeType.HalfRow_Icon, "108", " 100% ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 0, Enum_NodeType.HalfRow_Value, "109", " 100% ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadkWh", "累计电能")
            ' The energy icon takes 4 as its second argument, unlike the other Load icons, which
            ' take 3. It follows the three-key full-row pattern, 110 to 112.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes), 0, Enum_NodeType.FullRow_Str, "110", "累计电能       0.0kWh ")
            ' The icon caption is eleven spaces plus "0.0kWh ", 18 columns. The 8-column label is
            ' replaced by spaces rather than removed.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes), 4, Enum_NodeType.FullRow_Icon, "111", "           0.0kWh ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes), 0, Enum_NodeType.FullRow_Value, "112", "           0.0kWh ")

            ' Engine items use keys 120 to 197. Where a form is missing, its number is skipped:
            ' 121 for the speed group, which has no HalfRow_Str, and 129 and 133 for the two
            ' temperature groups.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Engine", "发动机")
            ' Engine speed starts the Engine numbering at 120, three keys after the Maintenance
            ' time block at 117 to 119.
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "EngineSpeed", "发动机转速")
            ' "发动机转速" is 10 columns, then 4 spaces and "1500RPM " (8) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes), 0, Enum_NodeType.FullRow_Str, "120", "发动机转速    1500RPM ")
            ' The icon and value captions have no leading space; "1500RPM " alone fills 8 columns.
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes), 6, Enum_NodeType.HalfRow_Icon, "122", "1500RPM ")
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes), 0, Enum_NodeType.HalfRow_Value, "123", "1500RPM ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "OilPressure", "机油压力")
            ' "机油压力" (8), 7 spaces and "500kPa " (7) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 0, Enum_NodeType.FullRow_Str, "124", "机油压力       500kPa ")
            ' This second FullRow_Str gives the 500 kPa sample in other units: 500 × 0.145 ≈ 72.5
            ' psi and 500 / 100 = 5.0 bar. It uses key 125, the slot a HalfRow_Str would otherwise
            ' take, so this group has no half-row string.
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 0, Enum_NodeType.FullRow_Str, "125", "  72.5PSI    5.0Bar ")
            ' The icon and value captions are " 500kPa ", 8 columns. This is the only Engine group
            ' with two string forms before its icon.
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 7, Enum_NodeType.HalfRow_Icon, "126", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 0, Enum_NodeType.HalfRow_Value, "127", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "WaterTemperature", "冷却液温度")
            ' "冷却液温度" is 10 columns, then 7 spaces, "40" (2), "℃" (2) and a space bring the total
            ' to 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes), 0, Enum_NodeType.FullRow_Str, "128", "冷却液温度       40℃ ")
            ' The coolant and oil temperature icons both take 8 as their second argument, and the
            ' fuel and coolant level icons (138, 142) both take 9. A shared number here does not
            ' mean a shared key.
            AddNode((TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes), 8, Enum_NodeType.HalfRow_Icon, "130", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes), 0, Enum_NodeType.HalfRow_Value, "131", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "OilTemperature", "机油温度")
            ' "机油温度" (8) is two columns shorter than "冷却液温度", so nine spaces are used here instead
            ' of seven: 8 + 9 + 5 = 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes), 0, Enum_NodeType.FullRow_Str, "132", "机油温度         40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes), 8, Enum_NodeType.HalfRow_Icon, "134", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes), 0, Enum_NodeType.HalfRow_Value, "135", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "FuelLevel", "燃油位")
            ' "燃油位" is 6 columns, then 12 spaces and "80% " make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes), 0, Enum_NodeType.FullRow_Str, "136", "燃油位            80% ")
            ' The level captions " 80% " are 5 columns wide.
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes), 9, Enum_NodeType.HalfRow_Icon, "138", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes), 0, Enum_NodeType.HalfRow_Value, "139", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "CoolantLevel", "冷却液位")
            ' "冷却液位" (8), 10 spaces and "80% " add up to 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes), 0, Enum_NodeType.FullRow_Str, "140", "冷却液位          80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes), 9, Enum_NodeType.HalfRow_Icon, "142", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes), 0, Enum_NodeType.HalfRow_Value, "143", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "PlantBattery", "电池电压")
            ' "电池" (4), 12 spaces and "27.6V " (6) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 0, Enum_NodeType.FullRow_Str, "144", "电池            27.6V ")
            ' The half-row caption "电池 27.6V " is 4 + 1 + 6 = 11 columns.
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 0, Enum_NodeType.HalfRow_Str, "145", "电池 27.6V ")
            ' The battery icon passes 10 as its second argument, and its caption " 27.6V " is 7
            ' columns.
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 10, Enum_NodeType.HalfRow_Icon, "146", " 27.6V ")
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 0, Enum_NodeType.HalfRow_Value, "147", " 27.6V ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ChargerVoltage", "充电机电压")
            ' "充电机" (6), 10 spaces and "27.6V " make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes), 0, Enum_NodeType.FullRow_Str, "148", "充电机          27.6V ")
            ' The 6-column label leaves only 5 columns, so "27.6V" follows with no space before it
            ' and none after: 6 + 5 = 11.
            AddNode((TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes), 0, Enum_NodeType.HalfRow_Str, "149", "充电机27.6V")
            ' The charger group has no HalfRow_Icon entry, so 150 is skipped and the value keeps
            ' 151.
            AddNode((TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes), 0, Enum_NodeType.HalfRow_Value, "151", " 27.6V ")

            ' The start count is offered only as a full-row string (152). Keys 153 and 154 are
            ' never added, and the run-time group starts at 155 with a string and an icon (156),
            ' but no value form.
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "EngineRunCount", "累计开机次数")
            ' "累计开机次数" (12), six spaces and "100 " (4) make 22. This is the only form offered for
            ' the start count.
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineRunCount").Nodes), 0, Enum_NodeType.FullRow_Str, "152", "累计开机次数      100 ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "EngineRunTime", "累计运行时间")
            ' "累计运行" (8), four spaces and the 10-column "100:40:03 " make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes), 0, Enum_NodeType.FullRow_Str, "155", "累计运行    100:40:03 ")
            ' The run-time icon passes 11 and has a 17-column caption, seven spaces plus
            ' "100:40:03 ".
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes), 11, Enum_NodeType.FullRow_Icon, "156", "       100:40:03 ")
            ' Each ECU group has only a FullRow_Str and a HalfRow_Value entry, keyed n and n+3
            ' inside a block of four: 158/161, 162/165, 166/169, 170/173, 174/177, 178/181,
            ' 182/185, 186/189, 190/193, 194/197. The two middle numbers of each block are never
            ' added in this method. None of these groups has an _Icon entry, so their second
            ' argument stays 0.
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "JOilTempECU", "机油温度(ECU)")
            ' This caption matches the one in the OilTemperature group above. The two entries
            ' differ only by key, 158 against 132, and by the "(ECU)" in the group header.
            AddNode((TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "158", "机油温度         40℃ ")
            ' This 6-column value caption is the same text as the half-row temperature values at
            ' 131 and 135.
            AddNode((TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "161", " 40℃ ")
            ' The header caption reads as fuel temperature under the word key "ROilTempECU". The
            ' child lines look up the key, not the caption.
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ROilTempECU", "燃油温度(ECU)")
            ' The caption uses the same 8 + 9 + 5 = 22 layout as the oil temperature row.
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "162", "燃油温度         40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "165", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ROilPressureECU", "燃油压力(ECU)")
            ' "燃油压力" (8), 7 spaces and "500kPa " make 22, the same layout as key 124.
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes), 0, Enum_NodeType.FullRow_Str, "166", "燃油压力       500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "169", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "InletTempECU", "进气口温度(ECU)")
            ' "进气口温度" is 10 columns wide, like "冷却液温度", so it uses the same 7 spaces and 5-column
            ' tail to reach 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "170", "进气口温度       40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "173", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ExhaustTempECU", "排气口温度(ECU)")
            ' The exhaust caption has the same 10 + 7 + 5 layout as the inlet caption above.
            AddNode((TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "174", "排气口温度       40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "177", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "TurboPressureECU", "涡轮压力(ECU)")
            ' "涡轮压力" (8), 7 spaces and "500kPa " make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes), 0, Enum_NodeType.FullRow_Str, "178", "涡轮压力       500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "181", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "CoolantPressureECU", "冷却液压力(ECU)")
            ' "冷却液压力" is 10 columns, so only five spaces come before "500kPa ": 10 + 5 + 7 = 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes), 0, Enum_NodeType.FullRow_Str, "182", "冷却液压力     500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "185", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "CoolantLevelECU", "冷却液位(ECU)")
            ' This caption is identical to key 140 in the CoolantLevel group. Keys 186 and 140 are
            ' what separate the ECU reading from the other one.
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes), 0, Enum_NodeType.FullRow_Str, "186", "冷却液位          80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "189", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "FuelConsumptionECU", "燃油消耗(ECU)")
            ' "燃油消耗" (8), 8 spaces and "10L/h " (6) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes), 0, Enum_NodeType.FullRow_Str, "190", "燃油消耗        10L/h ")
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "193", " 10L/h ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "TotalFuelConsumptionECU", "累计燃油消耗(ECU)")
            ' "累计燃油消耗" (12), 4 spaces and "1000L " (6) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes), 0, Enum_NodeType.FullRow_Str, "194", "累计燃油消耗    1000L ")
            ' Key 197 is the last Engine key. Keys 198 to 205 are never added in this method, and
            ' the maintenance date block starts at 206.
            AddNode((TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "197", " 1000L ")

            ' The Maintenance keys are split into two ranges, 117–119 and 206–208. The group is
            ' added last, so it appears after Engine even though 117 is lower than every Engine
            ' key.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Maintenance", "维护")
            ' Maintenance time takes the three keys 117 to 119. They lie between the date-and-time
            ' item at 116 and engine speed at 120.
            AddNode((TreeView1.Nodes("Maintenance").Nodes), 0, Enum_NodeType.NoDragMove, "MaintenanceTime", "维护时间")
            ' The time item follows the three-key full-row pattern, and its icon takes 5 as its
            ' second argument. The date item below takes 12.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes), 0, Enum_NodeType.FullRow_Str, "117", "维护时间       200:00 ")
            ' The icon caption is nine spaces plus "200:00 ", 16 columns.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes), 5, Enum_NodeType.FullRow_Icon, "118", "         200:00 ")
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes), 0, Enum_NodeType.FullRow_Value, "119", "         200:00 ")
            AddNode((TreeView1.Nodes("Maintenance").Nodes), 0, Enum_NodeType.NoDragMove, "MaintenanceDate", "维护日期")
            ' "维护日期" (8), three spaces, the 10-column sample date and a trailing space make 22.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes), 0, Enum_NodeType.FullRow_Str, "206", "维护日期   2017-03-16 ")
            ' The icon caption is seven spaces, the 10-column date and a space, 18 columns in all.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes), 12, Enum_NodeType.FullRow_Icon, "207", "       2017-03-16 ")
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes), 0, Enum_NodeType.FullRow_Value, "208", "       2017-03-16 ")
        ElseIf Common.Language = NorleNix.Common._Language.TRCHINESE Then
            ' Captions in this branch follow the same two-columns-per-glyph width rule as the
            ' simplified branch. Only the glyphs change, so the padding stays the same.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.StatusRow, "1", "狀態行")
            ' The top-level keys 255 and 254 match the other two branches, so these entries get
            ' the same keys whatever the language.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.FullPage_Alarm, "255", "報警頁")
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.FullPage_UserPage, "254", "用戶信息頁")
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "DateTime", "日期時間")
            ' The date-and-time leaf has the same all-ASCII caption in every branch. Only the
            ' header caption above it is translated.
            AddNode((TreeView1.Nodes("DateTime").Nodes), 0, Enum_NodeType.FullRow_Value, "116", "2016-09-27 2 14:46:53 ")
            ' The word keys for the groups ("Gen", "Mains", "Load", "Engine", "Maintenance" and
            ' the nested ones) must match the simplified branch. The child lines below look them
            ' up with the same strings.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Gen", "發電")
            ' The subgroup word keys under "Gen" are the same strings as in the simplified branch.
            ' The child lines below must match them exactly, or their lookups return Nothing.
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "Gen3PPVolt", "發電三相相電壓")
            ' "發電" takes 4 columns, like "发电", so the 4 + 5 + 13 = 22 layout of key 2 is
            ' unchanged.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "2", "發電(L-N)220 220 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes), 1, Enum_NodeType.FullRow_Icon, "3", "(L-N)220 220 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "4", "     220 220 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "Gen2P3LVolt", "發電二相三綫電壓")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "5", "發電     110 110 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes), 1, Enum_NodeType.FullRow_Icon, "6", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "7", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "Gen3PLVolt", "發電三相綫電壓")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "8", "發電(L-L)380 380 380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes), 1, Enum_NodeType.FullRow_Icon, "9", "(L-L)380 380 380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "10", "     380 380 380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenAPVolt", "發電A相電壓")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "11", "發電(L1-N)       220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "12", "發電  220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 1, Enum_NodeType.HalfRow_Icon, "13", "  220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "14", "  220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenAveragePVolt", "發電平均相電壓")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "15", "發電(LN AVG)     220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "16", "發電  220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 1, Enum_NodeType.HalfRow_Icon, "17", "   220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "18", "   220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenAverageLVolt", "發電平均綫電壓")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "19", "發電(LL AVG)     380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "20", "發電  380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 1, Enum_NodeType.HalfRow_Icon, "21", "   380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "22", "   380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenFrequency", "發電頻率")
            ' "發電頻率:" takes 9 columns, the same as in the simplified branch, so the 13-column tail
            ' still brings the caption to 22.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes), 0, Enum_NodeType.FullRow_Str, "23", "發電頻率:  50.0Hz     ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes), 1, Enum_NodeType.HalfRow_Icon, "25", " 50.0Hz ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes), 0, Enum_NodeType.HalfRow_Value, "26", " 50.0Hz ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenPhase", "發電相序")
            ' "相序" is written the same way in both scripts, so this caption is identical to key 27
            ' in the simplified branch.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes), 0, Enum_NodeType.FullRow_Str, "27", "相序     0°120°240°")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes), 1, Enum_NodeType.FullRow_Icon, "28", "   0°120°240°")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes), 0, Enum_NodeType.FullRow_Value, "29", "   0°120°240°")
            ' Mains keys here are again the Gen keys plus 31, with 55 skipped.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Mains", "市電")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "Mains3PPVolt", "市電三相相電壓")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "33", "市電(L-N)220 220 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes), 2, Enum_NodeType.FullRow_Icon, "34", "(L-N)220 220 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "35", "     220 220 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "Mains2P3LVolt", "市電二相三綫電壓")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "36", "市電     110 110 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes), 2, Enum_NodeType.FullRow_Icon, "37", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "38", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "Mains3PLVolt", "市電三相綫電壓")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "39", "市電(L-L)380 380 380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes), 2, Enum_NodeType.FullRow_Icon, "40", "(L-L)380 380 380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "41", "     380 380 380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsAPVolt", "市電A相電壓")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "42", "市電(L1-N)       220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "43", "市電  220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 2, Enum_NodeType.HalfRow_Icon, "44", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "45", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsAveragePVolt", "市電平均相電壓")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "46", "市電(LN AVG)     220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "47", "市電  220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 2, Enum_NodeType.HalfRow_Icon, "48", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "49", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsAverageLVolt", "市電平均綫電壓")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "50", "市電(LL AVG)     380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "51", "市電  380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 2, Enum_NodeType.HalfRow_Icon, "52", "   380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "53", "   380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsFrequency", "市電頻率")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes), 0, Enum_NodeType.FullRow_Str, "54", "市電頻率:  50.0Hz     ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes), 2, Enum_NodeType.HalfRow_Icon, "56", " 50.0Hz ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes), 0, Enum_NodeType.HalfRow_Value, "57", " 50.0Hz ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsPhase", "市電相序")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes), 0, Enum_NodeType.FullRow_Str, "58", "相序     0°120°240°")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes), 2, Enum_NodeType.FullRow_Icon, "59", "   0°120°240°")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes), 0, Enum_NodeType.FullRow_Value, "60", "   0°120°240°")
            ' The Load block in this branch uses the same keys, 64 to 112, with the same gaps at
            ' 81 to 89 and 104.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Load", "負載")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "Load3PCurrent", "負載三相電流")
            ' "電流" takes 4 columns, like "电流", so the three currents start in the same column as
            ' in the simplified caption.
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "64", "電流  0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes), 3, Enum_NodeType.FullRow_Icon, "65", " 0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes), 0, Enum_NodeType.FullRow_Value, "66", " 0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "Load2PCurrent", "負載二相三綫電流")
            AddNode((TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "67", "電流  0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes), 3, Enum_NodeType.FullRow_Icon, "68", " 0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes), 0, Enum_NodeType.FullRow_Value, "69", " 0.0  0.0  0.0 A ")

            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadMaxCurrent", "負載最大電流")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "70", "電流(MAX)       0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 0, Enum_NodeType.HalfRow_Str, "71", "電流 0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 3, Enum_NodeType.HalfRow_Icon, "72", "  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 0, Enum_NodeType.HalfRow_Value, "73", "  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadAPCurrent", "負載A相電流")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "74", "電流(L1)        0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 0, Enum_NodeType.HalfRow_Str, "75", "電流 0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 3, Enum_NodeType.HalfRow_Icon, "76", " 0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 0, Enum_NodeType.HalfRow_Value, "77", " 0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "Load3PkW", "負載三相有功功率")
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes), 0, Enum_NodeType.FullRow_Str, "78", "有功    0    0    0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes), 3, Enum_NodeType.FullRow_Icon, "79", "   0    0    0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes), 0, Enum_NodeType.FullRow_Value, "80", "   0    0    0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadTotalkW", "負載總有功功率")
            ' The caption has the same 4 + 1 + 5 + 9 + 3 = 22 layout as key 90 in the simplified
            ' branch.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 0, Enum_NodeType.FullRow_Str, "90", "功率 0.0kW         0% ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 0, Enum_NodeType.HalfRow_Str, "91", "功率 0.0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 3, Enum_NodeType.HalfRow_Icon, "92", "  0.0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 0, Enum_NodeType.HalfRow_Value, "93", "0.0kW  0% ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadTotalkvar", "負載總無功功率")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 0, Enum_NodeType.FullRow_Str, "94", "功率           0.0kvar")
            ' This branch also uses the Latin "Q" for the half-row reactive power. The caption is
            ' identical to the simplified one.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 0, Enum_NodeType.HalfRow_Str, "95", "Q   0.0kvar")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 3, Enum_NodeType.HalfRow_Icon, "96", " 0.0kvar")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 0, Enum_NodeType.HalfRow_Value, "97", " 0.0kvar")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadTotalkVA", "負載總視在功率")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 0, Enum_NodeType.FullRow_Str, "98", "功率           0.0kVA ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 0, Enum_NodeType.HalfRow_Str, "99", "PS  0.0kVA ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 3, Enum_NodeType.HalfRow_Icon, "100", " 0.0kVA ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 0, Enum_NodeType.HalfRow_Value, "101", " 0.0kVA ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadAveragePF", "負載平均功率因數")
            ' The power-factor captions are ASCII-only and therefore unchanged from the simplified
            ' branch.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes), 0, Enum_NodeType.FullRow_Str, "102", "PF            0.00    ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes), 0, Enum_NodeType.HalfRow_Str, "103", "PF  0.00   ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes), 0, Enum_NodeType.HalfRow_Value, "105", "    0.00   ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadPCT", "負載百分比")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 0, Enum_NodeType.FullRow_Str, "106", "功率             100% ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 0, Enum_NodeType.HalfRow_Str, "107", "功率  100% ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 3, Enum_NodeType.HalfRow_Icon, "108", " 100% ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 0, Enum_NodeType.HalfRow_Value, "109", " 100% ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadkWh", "累計電能")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes), 0, Enum_NodeType.FullRow_Str, "110", "累計電能       0.0kWh ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes), 4, Enum_NodeType.FullRow_Icon, "111", "           0.0kWh ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes), 0, Enum_NodeType.FullRow_Value, "112", "           0.0kWh ")

            ' The Engine group in this branch keeps the same keys, 120 to 197, and the same
            ' skipped numbers.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Engine", "發動機")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "EngineSpeed", "發動機轉速")
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes), 0, Enum_NodeType.FullRow_Str, "120", "發動機轉速    1500RPM ")
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes), 6, Enum_NodeType.HalfRow_Icon, "122", "1500RPM ")
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes), 0, Enum_NodeType.HalfRow_Value, "123", "1500RPM ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "OilPressure", "機油壓力")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 0, Enum_NodeType.FullRow_Str, "124", "機油壓力       500kPa ")
            ' The second oil-pressure string contains only ASCII characters, so the same caption
            ' appears under key 125 in all three branches.
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 0, Enum_NodeType.FullRow_Str, "125", "  72.5PSI    5.0Bar ")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 7, Enum_NodeType.HalfRow_Icon, "126", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 0, Enum_NodeType.HalfRow_Value, "127", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "WaterTemperature", "冷却液溫度")
            AddNode((TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes), 0, Enum_NodeType.FullRow_Str, "128", "冷却液溫度       40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes), 8, Enum_NodeType.HalfRow_Icon, "130", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes), 0, Enum_NodeType.HalfRow_Value, "131", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "OilTemperature", "機油溫度")
            ' "機油溫度" (8), nine spaces and " 40℃ "-style tail make the same 8 + 9 + 5 = 22 as key
            ' 132.
            AddNode((TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes), 0, Enum_NodeType.FullRow_Str, "132", "機油溫度         40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes), 8, Enum_NodeType.HalfRow_Icon, "134", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes), 0, Enum_NodeType.HalfRow_Value, "135", " 40℃ ")

            ' Fuel and coolant level keep the keys 136–139 and 140–143 and the icon number 9, as
            ' in the simplified branch.
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "FuelLevel", "燃油位")
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes), 0, Enum_NodeType.FullRow_Str, "136", "燃油位            80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes), 9, Enum_NodeType.HalfRow_Icon, "138", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes), 0, Enum_NodeType.HalfRow_Value, "139", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "CoolantLevel", "冷却液位")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes), 0, Enum_NodeType.FullRow_Str, "140", "冷却液位          80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes), 9, Enum_NodeType.HalfRow_Icon, "142", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes), 0, Enum_NodeType.HalfRow_Value, "143", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "PlantBattery", "電池電壓")
            ' "電池" (4), 12 spaces and "27.6V " (6) make 22, as in the simplified branch.
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 0, Enum_NodeType.FullRow_Str, "144", "電池            27.6V ")
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 0, Enum_NodeType.HalfRow_Str, "145", "電池 27.6V ")
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 10, Enum_NodeType.HalfRow_Icon, "146", " 27.6V ")
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 0, Enum_NodeType.HalfRow_Value, "147", " 27.6V ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ChargerVoltage", "充電機電壓")
            AddNode((TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes), 0, Enum_NodeType.FullRow_Str, "148", "充電機          27.6V ")
            ' "充電機" is 6 columns, so the value follows with no space, as in key 149 of the
            ' simplified branch: 6 + 5 = 11.
            AddNode((TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes), 0, Enum_NodeType.HalfRow_Str, "149", "充電機27.6V")
            AddNode((TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes), 0, Enum_NodeType.HalfRow_Value, "151", " 27.6V ")

            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "EngineRunCount", "累計開機次數")
            ' The start count has only its full-row string here too, with a 12 + 6 + 4 = 22
            ' caption.
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineRunCount").Nodes), 0, Enum_NodeType.FullRow_Str, "152", "累計開機次數      100 ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "EngineRunTime", "累計運行時間")
            ' "累計運行" (8), four spaces and "100:40:03 " (10) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes), 0, Enum_NodeType.FullRow_Str, "155", "累計運行    100:40:03 ")
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes), 11, Enum_NodeType.FullRow_Icon, "156", "       100:40:03 ")
            ' The ECU entries keep the n and n+3 key pairs from 158/161 through 194/197, with no
            ' icon forms.
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "JOilTempECU", "機油溫度(ECU)")
            ' As in the simplified branch, this caption matches the non-ECU oil temperature
            ' caption at key 132 here in this branch.
            AddNode((TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "158", "機油溫度         40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "161", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ROilTempECU", "燃油溫度(ECU)")
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "162", "燃油溫度         40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "165", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ROilPressureECU", "燃油壓力(ECU)")
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes), 0, Enum_NodeType.FullRow_Str, "166", "燃油壓力       500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "169", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "InletTempECU", "進氣口溫度(ECU)")
            AddNode((TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "170", "進氣口溫度       40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "173", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ExhaustTempECU", "排氣口溫度(ECU)")
            AddNode((TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "174", "排氣口溫度       40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "177", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "TurboPressureECU", "渦輪壓力(ECU)")
            AddNode((TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes), 0, Enum_NodeType.FullRow_Str, "178", "渦輪壓力       500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "181", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "CoolantPressureECU", "冷却液壓力(ECU)")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes), 0, Enum_NodeType.FullRow_Str, "182", "冷却液壓力     500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "185", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "CoolantLevelECU", "冷却液位(ECU)")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes), 0, Enum_NodeType.FullRow_Str, "186", "冷却液位          80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "189", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "FuelConsumptionECU", "燃油消耗(ECU)")
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes), 0, Enum_NodeType.FullRow_Str, "190", "燃油消耗        10L/h ")
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "193", " 10L/h ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "TotalFuelConsumptionECU", "累計燃油消耗(ECU)")
            AddNode((TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes), 0, Enum_NodeType.FullRow_Str, "194", "累計燃油消耗    1000L ")
            AddNode((TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "197", " 1000L ")

            ' The Maintenance group is added last in this branch too, so it is displayed after
            ' Engine.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Maintenance", "維護")
            AddNode((TreeView1.Nodes("Maintenance").Nodes), 0, Enum_NodeType.NoDragMove, "MaintenanceTime", "維護時間")
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes), 0, Enum_NodeType.FullRow_Str, "117", "維護時間       200:00 ")
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes), 5, Enum_NodeType.FullRow_Icon, "118", "         200:00 ")
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes), 0, Enum_NodeType.FullRow_Value, "119", "         200:00 ")
            AddNode((TreeView1.Nodes("Maintenance").Nodes), 0, Enum_NodeType.NoDragMove, "MaintenanceDate", "維護日期")
            ' "維護日期" (8), three spaces, the 10-column date and a trailing space make 22.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes), 0, Enum_NodeType.FullRow_Str, "206", "維護日期   2017-03-16 ")
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes), 12, Enum_NodeType.FullRow_Icon, "207", "       2017-03-16 ")
            ' Key 208 is the last leaf in this branch, as it is in the other two.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes), 0, Enum_NodeType.FullRow_Value, "208", "       2017-03-16 ")
        Else
            ' The English captions have to fit the same 22- and 11-column widths. A Chinese glyph
            ' counts as two columns but an ASCII letter only one, so English labels are often
            ' abbreviated or padded with more spaces.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.StatusRow, "1", "Status")
            ' The English top-level captions are plain words. These three entries use the same
            ' keys and node types as in the Chinese branches.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.FullPage_Alarm, "255", "Alarm Page")
            ' The user-page entry keeps key 254 in this branch.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.FullPage_UserPage, "254", "User Information Page")
            ' Group captions in this branch are not bound by the row widths, since only leaf
            ' captions use the column layout.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "DateTime", "Date and Time")
            ' The caption is the 10-column date, a space, a single digit, a space, the 8-column
            ' time and a trailing space: 10 + 1 + 1 + 1 + 8 + 1 = 22.
            AddNode((TreeView1.Nodes("DateTime").Nodes), 0, Enum_NodeType.FullRow_Value, "116", "2016-09-27 2 14:46:53 ")
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Gen", "Generator")
            ' The group and header captions in this branch are plain descriptions. Only the leaf
            ' captions have to respect the column widths.
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "Gen3PPVolt", "Gens 3P Phase Voltage")
            ' "Gens" takes 4 columns, the same as "发电" and "發電", so the values start in the same
            ' column in all three languages.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "2", "Gens(L-N)220 220 220V ")
            ' Icon and value captions carry no label, so this text is the same in all three
            ' branches.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes), 1, Enum_NodeType.FullRow_Icon, "3", "(L-N)220 220 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "4", "     220 220 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "Gen2P3LVolt", "Gens 2P3W Voltage")
            ' "Gens", five spaces and "110 110 220V " make 4 + 5 + 13 = 22, matching key 5 in the
            ' Chinese branches.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "5", "Gens     110 110 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes), 1, Enum_NodeType.FullRow_Icon, "6", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "7", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "Gen3PLVolt", "Gens 3P Line Voltage")
            ' "Gens(L-L)" is 9 columns, and "380 380 380V " adds 13 to make 22.
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "8", "Gens(L-L)380 380 380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes), 1, Enum_NodeType.FullRow_Icon, "9", "(L-L)380 380 380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "10", "     380 380 380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenAPVolt", "Gens A Phase Voltage")
            ' "Gens(L1-N)" is 10 columns, then 7 spaces and "220V " make 22.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "11", "Gens(L1-N)       220V ")
            ' "Gens  220V " is 4 + 2 + 5 = 11, the half-row width.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "12", "Gens  220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 1, Enum_NodeType.HalfRow_Icon, "13", "  220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "14", "  220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenAveragePVolt", "Gens Avg Phase Voltage")
            ' "Gens(LN AVG)" is 12 columns, then five spaces and "220V " make 22.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "15", "Gens(LN AVG)     220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "16", "Gens  220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 1, Enum_NodeType.HalfRow_Icon, "17", "   220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "18", "   220V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenAverageLVolt", "Gens Avg Line Voltage")
            ' The same 12 + 5 + 5 = 22 layout holds, with 380 in place of 220.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "19", "Gens(LL AVG)     380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "20", "Gens  380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 1, Enum_NodeType.HalfRow_Icon, "21", "   380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "22", "   380V ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenFrequency", "Generator Frequency")
            ' "GensFreq:" takes 9 columns, followed by the 13-column "  50.0Hz     ", giving 22.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes), 0, Enum_NodeType.FullRow_Str, "23", "GensFreq:  50.0Hz     ")
            ' The half-row frequency captions have no label, so they are the same 8-column text in
            ' every branch.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes), 1, Enum_NodeType.HalfRow_Icon, "25", " 50.0Hz ")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes), 0, Enum_NodeType.HalfRow_Value, "26", " 50.0Hz ")
            AddNode((TreeView1.Nodes("Gen").Nodes), 0, Enum_NodeType.NoDragMove, "GenPhase", "Generator Phase")
            ' "Phase" plus 4 spaces takes 9 columns, matching "相序" plus 5 spaces, so the angles
            ' start in the same column.
            AddNode((TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes), 0, Enum_NodeType.FullRow_Str, "27", "Phase    0°120°240°")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes), 1, Enum_NodeType.FullRow_Icon, "28", "   0°120°240°")
            AddNode((TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes), 0, Enum_NodeType.FullRow_Value, "29", "   0°120°240°")
            ' The English group caption "Mains" differs from the Chinese ones only in wording; its
            ' word key is unchanged.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Mains", "Mains")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "Mains3PPVolt", "Mains 3P Phase Voltage")
            ' The English Mains labels use "Main", which takes 4 columns like "Gens", so the Gen
            ' and Mains rows keep the same layout.
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "33", "Main(L-N)220 220 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes), 2, Enum_NodeType.FullRow_Icon, "34", "(L-N)220 220 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "35", "     220 220 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "Mains2P3LVolt", "Mains 2P3W Voltage")
            ' "Main" plus five spaces gives the same 9 columns before the values as "Gens" plus
            ' five spaces in key 5.
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "36", "Main     110 110 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes), 2, Enum_NodeType.FullRow_Icon, "37", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "38", "     110 110 220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "Mains3PLVolt", "Mains 3P Line Voltage")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "39", "Main(L-L)380 380 380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes), 2, Enum_NodeType.FullRow_Icon, "40", "(L-L)380 380 380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes), 0, Enum_NodeType.FullRow_Value, "41", "     380 380 380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsAPVolt", "Mains A Phase Voltage")
            ' "Main(L1-N)" (10), seven spaces and "220V " make 22, the Mains counterpart of key
            ' 11.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "42", "Main(L1-N)       220V ")
            ' "Main  220V " is 4 + 2 + 5 = 11.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "43", "Main  220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 2, Enum_NodeType.HalfRow_Icon, "44", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "45", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsAveragePVolt", "Mains Avg Phase Voltage")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "46", "Main(LN AVG)     220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "47", "Main  220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 2, Enum_NodeType.HalfRow_Icon, "48", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "49", "   220V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsAverageLVolt", "Mains Avg Line Voltage")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 0, Enum_NodeType.FullRow_Str, "50", "Main(LL AVG)     380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Str, "51", "Main  380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 2, Enum_NodeType.HalfRow_Icon, "52", "   380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes), 0, Enum_NodeType.HalfRow_Value, "53", "   380V ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsFrequency", "Mains Frequency")
            ' "MainFreq:" is 9 columns, like "GensFreq:", so the 13-column tail makes 22.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes), 0, Enum_NodeType.FullRow_Str, "54", "MainFreq:  50.0Hz     ")

            AddNode((TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes), 2, Enum_NodeType.HalfRow_Icon, "56", " 50.0Hz ")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes), 0, Enum_NodeType.HalfRow_Value, "57", " 50.0Hz ")
            AddNode((TreeView1.Nodes("Mains").Nodes), 0, Enum_NodeType.NoDragMove, "MainsPhase", "Mains Phase")
            ' The English Mains phase caption is identical to the Gen one at key 27, as in the
            ' Chinese branches. Only the key separates them.
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes), 0, Enum_NodeType.FullRow_Str, "58", "Phase    0°120°240°")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes), 2, Enum_NodeType.FullRow_Icon, "59", "   0°120°240°")
            AddNode((TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes), 0, Enum_NodeType.FullRow_Value, "60", "   0°120°240°")

            ' The English Load block keeps the keys 64 to 112 and the same gaps as the other
            ' branches.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Load", "Load")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "Load3PCurrent", "Load 3P Current")
            ' "Amp   " takes 6 columns, the same as "电流" plus two spaces, so the three currents
            ' line up with the Chinese captions.
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "64", "Amp   0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes), 3, Enum_NodeType.FullRow_Icon, "65", " 0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes), 0, Enum_NodeType.FullRow_Value, "66", " 0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "Load2PCurrent", "Load 2P3W Current")
            ' This caption is identical to key 64. Only the keys, 67 against 64, tell the two
            ' current groups apart.
            AddNode((TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "67", "Amp   0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes), 3, Enum_NodeType.FullRow_Icon, "68", " 0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes), 0, Enum_NodeType.FullRow_Value, "69", " 0.0  0.0  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadMaxCurrent", "Load Max Current")
            ' "Amp(MAX)" (8), eight spaces and "0.0 A " (6) make 22.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "70", "Amp(MAX)        0.0 A ")
            ' "Amp  0.0 A " is 3 + 2 + 6 = 11. It has one more space than "电流 0.0 A " because
            ' "Amp" is one column narrower than "电流".
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 0, Enum_NodeType.HalfRow_Str, "71", "Amp  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 3, Enum_NodeType.HalfRow_Icon, "72", "  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes), 0, Enum_NodeType.HalfRow_Value, "73", "  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadAPCurrent", "Load A Phase Current")
            ' "Amp(L1)" (7), nine spaces and "0.0 A " make 22.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 0, Enum_NodeType.FullRow_Str, "74", "Amp(L1)         0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 0, Enum_NodeType.HalfRow_Str, "75", "Amp  0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 3, Enum_NodeType.HalfRow_Icon, "76", " 0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes), 0, Enum_NodeType.HalfRow_Value, "77", " 0.0 A ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "Load3PkW", "Load 3P kW")
            ' "Power" (5) and "   0" (4) end the first number in column 9. In "有功    0", the first
            ' number also ends in column 9, so the three values line up across languages.
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes), 0, Enum_NodeType.FullRow_Str, "78", "Power   0    0    0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes), 3, Enum_NodeType.FullRow_Icon, "79", "   0    0    0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes), 0, Enum_NodeType.FullRow_Value, "80", "   0    0    0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadTotalkW", "Load Total kW")
            ' "Power 0.0kW" (11) plus 8 spaces plus "0% " (3) gives 22. The half-row form on the
            ' next line is exactly 11 columns with no trailing space.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 0, Enum_NodeType.FullRow_Str, "90", "Power 0.0kW        0% ")
            ' The half-row caption "Power 0.0kW" is 5 + 1 + 5 = 11 columns and ends on the unit.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 0, Enum_NodeType.HalfRow_Str, "91", "Power 0.0kW")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 3, Enum_NodeType.HalfRow_Icon, "92", "  0.0kW ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes), 0, Enum_NodeType.HalfRow_Value, "93", "0.0kW  0% ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadTotalkvar", "Load Total kvar")
            ' "Power" plus 10 spaces plus "0.0kvar" gives 22. The half-row "Q   0.0kvar" uses a
            ' one-letter label so that the 7-column value still fits in 11.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 0, Enum_NodeType.FullRow_Str, "94", "Power          0.0kvar")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 0, Enum_NodeType.HalfRow_Str, "95", "Q   0.0kvar")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 3, Enum_NodeType.HalfRow_Icon, "96", " 0.0kvar")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes), 0, Enum_NodeType.HalfRow_Value, "97", " 0.0kvar")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadTotalkVA", "Load Total KVA")
            ' "Power", ten spaces and "0.0kVA " make 5 + 10 + 7 = 22.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 0, Enum_NodeType.FullRow_Str, "98", "Power          0.0kVA ")
            ' The half-row "PS  0.0kVA " also uses a two-letter label to stay at 11 columns.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 0, Enum_NodeType.HalfRow_Str, "99", "PS  0.0kVA ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 3, Enum_NodeType.HalfRow_Icon, "100", " 0.0kVA ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes), 0, Enum_NodeType.HalfRow_Value, "101", " 0.0kVA ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadAveragePF", "Load Avg Power Factor")
            ' This caption is identical in all three branches.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes), 0, Enum_NodeType.FullRow_Str, "102", "PF            0.00    ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes), 0, Enum_NodeType.HalfRow_Str, "103", "PF  0.00   ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes), 0, Enum_NodeType.HalfRow_Value, "105", "    0.00   ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadPCT", "Load Percentage")
            ' "Power", twelve spaces and "100% " make 5 + 12 + 5 = 22.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 0, Enum_NodeType.FullRow_Str, "106", "Power            100% ")
            ' "Power 100% " is 5 + 1 + 5 = 11.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 0, Enum_NodeType.HalfRow_Str, "107", "Power 100% ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 3, Enum_NodeType.HalfRow_Icon, "108", " 100% ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes), 0, Enum_NodeType.HalfRow_Value, "109", " 100% ")
            AddNode((TreeView1.Nodes("Load").Nodes), 0, Enum_NodeType.NoDragMove, "LoadkWh", "Total Energy")
            ' "Energy" (6), nine spaces and "0.0kWh " (7) make 22.
            AddNode((TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes), 0, Enum_NodeType.FullRow_Str, "110", "Energy         0.0kWh ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes), 4, Enum_NodeType.FullRow_Icon, "111", "           0.0kWh ")
            AddNode((TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes), 0, Enum_NodeType.FullRow_Value, "112", "           0.0kWh ")

            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Engine", "Engine")
            ' The Engine subgroup captions here are short English phrases. The word keys stay the
            ' same as in the other branches.
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "EngineSpeed", "Speed")
            ' "Speed" (5), nine spaces and "1500RPM " (8) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes), 0, Enum_NodeType.FullRow_Str, "120", "Speed         1500RPM ")
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes), 6, Enum_NodeType.HalfRow_Icon, "122", "1500RPM ")
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes), 0, Enum_NodeType.HalfRow_Value, "123", "1500RPM ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "OilPressure", "Oil pressure")
            ' "Oil pressure" (12), three spaces and "500kPa " (7) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 0, Enum_NodeType.FullRow_Str, "124", "Oil pressure   500kPa ")
            ' This second string form for oil pressure is the same ASCII caption in every branch.
            ' It keeps key 125 here too.
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 0, Enum_NodeType.FullRow_Str, "125", "  72.5PSI    5.0Bar ")

            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 7, Enum_NodeType.HalfRow_Icon, "126", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes), 0, Enum_NodeType.HalfRow_Value, "127", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "WaterTemperature", "Coolant Temperature")
            ' The label "Coolant Temp" (12), 5 spaces, "40" (2), "℃" counted as two columns and a
            ' space give 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes), 0, Enum_NodeType.FullRow_Str, "128", "Coolant Temp     40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes), 8, Enum_NodeType.HalfRow_Icon, "130", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes), 0, Enum_NodeType.HalfRow_Value, "131", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "OilTemperature", "Oil Temperature")
            ' "Oil Temp" (8), nine spaces, "40", "℃" (2) and a space make 22, the same layout as
            ' "机油温度".
            AddNode((TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes), 0, Enum_NodeType.FullRow_Str, "132", "Oil Temp         40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes), 8, Enum_NodeType.HalfRow_Icon, "134", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes), 0, Enum_NodeType.HalfRow_Value, "135", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "FuelLevel", "Fuel level")
            ' "Fuel level" (10), eight spaces and "80% " (4) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes), 0, Enum_NodeType.FullRow_Str, "136", "Fuel level        80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes), 9, Enum_NodeType.HalfRow_Icon, "138", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes), 0, Enum_NodeType.HalfRow_Value, "139", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "CoolantLevel", "Coolant Level")
            ' "Coolant Level" (13), five spaces and "80% " make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes), 0, Enum_NodeType.FullRow_Str, "140", "Coolant Level     80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes), 9, Enum_NodeType.HalfRow_Icon, "142", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes), 0, Enum_NodeType.HalfRow_Value, "143", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "PlantBattery", "Plant Battery")
            ' "BAT" plus 13 spaces plus "27.6V " fills the 22 columns, and "BAT  27.6V " fills the
            ' 11-column half row.
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 0, Enum_NodeType.FullRow_Str, "144", "BAT             27.6V ")
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 0, Enum_NodeType.HalfRow_Str, "145", "BAT  27.6V ")
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 10, Enum_NodeType.HalfRow_Icon, "146", " 27.6V ")
            AddNode((TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes), 0, Enum_NodeType.HalfRow_Value, "147", " 27.6V ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ChargerVoltage", "Charger Voltage")
            ' "W/L" (3), thirteen spaces and "27.6V " (6) make 22, the same layout as the "BAT"
            ' caption above.
            AddNode((TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes), 0, Enum_NodeType.FullRow_Str, "148", "W/L             27.6V ")
            ' "W/L  27.6V " is 3 + 2 + 6 = 11.
            AddNode((TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes), 0, Enum_NodeType.HalfRow_Str, "149", "W/L  27.6V ")
            ' As in the other branches, key 150 is never added and the value form keeps 151.
            AddNode((TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes), 0, Enum_NodeType.HalfRow_Value, "151", " 27.6V ")

            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "EngineRunCount", "Total Start Times")
            ' "Starts" (6), twelve spaces and "100 " (4) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineRunCount").Nodes), 0, Enum_NodeType.FullRow_Str, "152", "Starts            100 ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "EngineRunTime", "Total Run Time")
            ' "RunHours" (8), 4 spaces, "100:40:03" (9) and a space give 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes), 0, Enum_NodeType.FullRow_Str, "155", "RunHours    100:40:03 ")
            ' The icon caption has no label and is identical to key 156 in the Chinese branches.
            AddNode((TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes), 11, Enum_NodeType.FullRow_Icon, "156", "       100:40:03 ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "JOilTempECU", "Oil Temperature(ECU)")
            ' "Oil Temp." (9), eight spaces and the 5-column "40℃ " make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "158", "Oil Temp.        40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "161", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ROilTempECU", "Fuel Temperature(ECU)")
            ' "Fuel Temp." (10) and seven spaces come to 17, and the tail brings the caption to
            ' 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "162", "Fuel Temp.       40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "165", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ROilPressureECU", "Fuel Pressure(ECU)")
            ' "Fuel Pressure" (13), two spaces and "500kPa " (7) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes), 0, Enum_NodeType.FullRow_Str, "166", "Fuel Pressure  500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "169", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "InletTempECU", "Inlet Temperature(ECU)")
            ' "Inlet Temp." (11), six spaces and the 5-column tail make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "170", "Inlet Temp.      40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "173", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "ExhaustTempECU", "Exhaust Temperature(ECU)")
            ' "Exhaust Temp." (13), four spaces and the tail make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes), 0, Enum_NodeType.FullRow_Str, "174", "Exhaust Temp.    40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "177", " 40℃ ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "TurboPressureECU", "Turbo Pressure(ECU)")
            ' "Turbo Pressure" (14), one space and "500kPa " make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes), 0, Enum_NodeType.FullRow_Str, "178", "Turbo Pressure 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "181", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "CoolantPressureECU", "Coolant Pressure(ECU)")
            ' The label is shortened to "Coolant Press." (14) so that "500kPa " (7) and a space
            ' still fit in 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes), 0, Enum_NodeType.FullRow_Str, "182", "Coolant Press. 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "185", " 500kPa ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "CoolantLevelECU", "Coolant Level(ECU)")
            ' This caption is identical to key 140 in this branch, and the keys 186 and 140
            ' distinguish them.
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes), 0, Enum_NodeType.FullRow_Str, "186", "Coolant Level     80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "189", " 80% ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "FuelConsumptionECU", "Fuel Consumption(ECU)")
            ' "Fuel Consum." (12), four spaces and "10L/h " (6) make 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes), 0, Enum_NodeType.FullRow_Str, "190", "Fuel Consum.    10L/h ")
            AddNode((TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "193", " 10L/h ")
            AddNode((TreeView1.Nodes("Engine").Nodes), 0, Enum_NodeType.NoDragMove, "TotalFuelConsumptionECU", "Total Fuel Consumption(ECU)")
            ' "TotalFuelUsed" (13), 3 spaces, "1000L" (5) and a space give 22.
            AddNode((TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes), 0, Enum_NodeType.FullRow_Str, "194", "TotalFuelUsed   1000L ")
            AddNode((TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes), 0, Enum_NodeType.HalfRow_Value, "197", " 1000L ")

            ' The English Maintenance group is also added last, after Engine.
            AddNode((TreeView1.Nodes), 0, Enum_NodeType.NoDragMove, "Maintenance", "Maintenance")
            AddNode((TreeView1.Nodes("Maintenance").Nodes), 0, Enum_NodeType.NoDragMove, "MaintenanceTime", "Maintenance Time")
            ' "Maintenance" (11), four spaces and "200:00 " (7) make 22.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes), 0, Enum_NodeType.FullRow_Str, "117", "Maintenance    200:00 ")
            ' The icon caption has no label and is the same 16-column text in all three branches.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes), 5, Enum_NodeType.FullRow_Icon, "118", "         200:00 ")
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes), 0, Enum_NodeType.FullRow_Value, "119", "         200:00 ")
            AddNode((TreeView1.Nodes("Maintenance").Nodes), 0, Enum_NodeType.NoDragMove, "MaintenanceDate", "Maintenance Date")
            ' There is no space between the label and the date. The 11-column "Maintenance", the
            ' 10-column date and the trailing space already make 22.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes), 0, Enum_NodeType.FullRow_Str, "206", "Maintenance2017-03-16 ")
            ' The date icon passes 12 in every branch. Its caption is seven spaces, the date and a
            ' space, 18 columns.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes), 12, Enum_NodeType.FullRow_Icon, "207", "       2017-03-16 ")
            ' Key 208 is the last leaf of the English branch, so the tree ends with the
            ' Maintenance date in every language.
            AddNode((TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes), 0, Enum_NodeType.FullRow_Value, "208", "       2017-03-16 ")

        End If
        ' This pairs with BeginUpdate at the top of the method. Every language branch falls
        ' through to it, and the tree repaints once with the complete set.
        TreeView1.EndUpdate()
    End Sub

End Class
