Imports NorleNix.Specific
Imports Microsoft.VisualBasic
Imports System.Drawing

Partial Public Class Frm_UserPage_HGM9400N
    Inherits System.Windows.Forms.Form

#Region "树视图加载"

    ''' <summary>
    ''' Rebuilds the whole tree from nothing. The three language branches add the same nodes in the
    ''' same order with the same keys, and differ only in the display text. Anything that finds a
    ''' node by its key therefore behaves the same whatever language is chosen, and an entry added
    ''' to one branch must be added to the other two.
    ''' </summary>
    Private Sub LoadTreeview()
        ' Clearing first lets the method run again without doubling the tree. If the old nodes
        ' stayed, a lookup by key would return the first match, and new entries would go under the
        ' old header.
        TreeView1.Nodes.Clear()
        ' BeginUpdate stops the tree repainting while a few hundred nodes are added. It must be
        ' matched by the EndUpdate at the end, so any new branch or Exit Sub has to leave through
        ' EndUpdate.
        TreeView1.BeginUpdate()
        ' Only Chinese and TraditionalChinese have their own texts; every other language value
        ' falls through to the English branch.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            ' These three entries sit straight under the root rather than in a group. Their keys
            ' "1", "255" and "254" are the same in all three branches.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.StatusRow, "1", "状态行")
            ' The alarm page is keyed "255" and the next root entry "254", the two highest keys in
            ' the tree. Every measurement key stays well below them; the largest is 208, under the
            ' maintenance date.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_Alarm, "255", "报警页")
            ' This is the only entry in the branch with the FullPage_UserPage type, and it has no
            ' children. It is added after the alarm page, so it is listed after it even though its
            ' key is lower.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_UserPage, "254", "用户信息页")

            ' A group header takes a name key rather than a number, so later lines can fetch it
            ' with Nodes("..."). This relies on AddNode storing the fourth argument as the node's
            ' key. TreeNodeCollection ignores case when looking up a key and returns Nothing when
            ' no key matches, so the chained .Nodes would then throw NullReferenceException. A
            ' header must be added before any line that reaches through it, and a new key must
            ' differ from its siblings by more than letter case.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "DateTime", "日期时间")
            ' The date-and-time group holds a single FullRow_Value entry and no label or icon
            ' form. Its sample text is 22 characters long.
            AddNode(TreeView1.Nodes("DateTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "116", "2016-09-27 2 14:46:53 ")

            ' "Gen" is the first header that has sub-headers. Each measurement group under it
            ' follows one pattern: a NoDragMove header keyed by a name, then numbered entries
            ' whose node type picks a full or half row and a label, icon or value form. Keys rise
            ' inside each group.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen", "发电")

            ' A sub-header hangs under "Gen", so "Gen" must already exist. Its own entries are
            ' then added through the chain of both keys.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PPVolt", "发电三相相电压")
            ' Each full-row text fills 22 cells when a Chinese character or ℃ counts as two cells.
            ' "发电(L-N)220 220 220V " is 2×2 + 18 = 22, and the English "Gens(L-N)220 220 220V " is
            ' 4 + 18 = 22. A translated label must be repadded to the same total.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "2", "发电(L-N)220 220 220V ")
            ' The second argument is 0 on every entry except the *_Icon ones. Every Gen icon entry
            ' passes 1, and the same number is passed in all three branches.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "3", "(L-N)220 220 220V ")
            ' The value text is the icon text with "(L-N)" replaced by five spaces, so both stay
            ' 18 characters. That is the 22-cell row less the 4 cells the label takes in the
            ' full-row text.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "4", "     220 220 220V ")

            ' The 2P3W header follows the same pattern, and its entries are reached through both
            ' keys. Renaming "Gen2P3LVolt" here means changing the three lines that reach through
            ' it, in each of the three branches.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen2P3LVolt", "发电二相三线电压")
            ' This text has no bracketed tag after the label. Five spaces stand in for "(L-N)", so
            ' 4 + 5 + 13 = 22, and the readings line up under those of key 2.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "5", "发电     110 110 220V ")
            ' With no tag to keep, the icon text and the value text of this group are the same 18
            ' characters.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "6", "     110 110 220V ")
            ' Key 7 ends the 2P3W group. Keys 2 to 22 run without a gap across the first six Gen
            ' groups, each group taking the next run of numbers.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "7", "     110 110 220V ")

            ' The line-to-line group mirrors the phase group above, with "(L-L)" in place of
            ' "(L-N)" and 380 in place of 220.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PLVolt", "发电三相线电压")
            ' The split matches key 2: a 4-cell label, the 5-character "(L-L)" and the
            ' 13-character "380 380 380V ", giving 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "8", "发电(L-L)380 380 380V ")
            ' Like every Gen icon entry, this one passes 1. Its text is the full-row text less the
            ' label, 18 characters.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "9", "(L-L)380 380 380V ")
            ' As with key 4, five spaces replace the bracketed tag in the value text, keeping it
            ' level with the icon text.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "10", "     380 380 380V ")

            ' This is the first Gen group with half-row forms. It has a full-row label, then a
            ' half-row label, icon and value, four keys in all, 11 to 14.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAPVolt", "发电A相电压")
            ' "(L1-N)" is six characters, one more than "(L-N)", so seven spaces separate it from
            ' the reading: 4 + 6 + 7 + 5 = 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "11", "发电(L1-N)       220V ")
            ' Half-row texts fill 11 cells, half of a full row. "发电  220V " is 2×2 + 2 + 5 = 11,
            ' and "Gens  220V " is 4 + 2 + 5 = 11.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "12", "发电  220V ")
            ' The half-row icon text is seven characters, two spaces and the five-character
            ' reading "220V ".
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "13", "  220V ")
            ' The value text repeats the icon text exactly, so keys 13 and 14 differ only in node
            ' type and in the second argument.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "14", "  220V ")

            ' The average phase voltage group, keys 15 to 18, has the same four forms in the same
            ' order as the A-phase group.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAveragePVolt", "发电平均相电压")
            ' "(LN AVG)" is eight characters, leaving five spaces: 4 + 8 + 5 + 5 = 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "15", "发电(LN AVG)     220V ")
            ' This half-row text is identical to key 12's, so in the tree only the parent header
            ' tells the two apart. Code that needs one of them must go by the key, not by the
            ' text.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "16", "发电  220V ")
            ' The icon text here has three leading spaces, making it eight characters.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "17", "   220V ")
            ' The value text repeats the icon text of key 17.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "18", "   220V ")

            ' The average line voltage group repeats the average phase layout, with 380 readings
            ' in place of 220.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAverageLVolt", "发电平均线电压")
            ' The width is the same as key 15: 4 + 8 + 5 + 5 = 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "19", "发电(LL AVG)     380V ")
            ' At 11 cells, this half-row label differs from key 16 only in the reading, 380
            ' against 220.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "20", "发电  380V ")
            ' This is the last Gen icon entry with a half-row form. Like the others it passes 1.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "21", "   380V ")
            ' Key 22 closes the unbroken run of Gen keys. The frequency group starts at 23.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "22", "   380V ")

            ' The frequency group has three entries: a full-row label, a half-row icon and a
            ' half-row value.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenFrequency", "发电频率")
            ' This group has no HalfRow_Str entry. Its keys run 23, 25, 26, so 24 does not appear
            ' in this tree.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "23", "发电频率:  50.0Hz     ")
            ' With no HalfRow_Str, this group's half-row forms are only the icon and value texts,
            ' each eight characters: a space, "50.0Hz" and a space.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "25", " 50.0Hz ")
            ' The value text matches the icon text of key 25.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "26", " 50.0Hz ")

            ' The phase group has full-row forms only, keys 27 to 29, with no half-row entries.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenPhase", "发电相序")
            ' The phase texts come to 19 characters, not 22, in every language.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "27", "相序     0°120°240°")
            ' The icon text is the 10-character angle string after three spaces, 13 characters in
            ' all.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "28", "   0°120°240°")
            ' The value text repeats the icon text. Key 29 is the last Gen key.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "29", "   0°120°240°")

            ' The second root group. Its sub-groups repeat the Gen sub-groups in the same order,
            ' with the same node types and layouts. Only the labels, the keys and the second
            ' argument of the icon entries change.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains", "市电")

            ' Each Mains key is the matching Gen key plus 31, for example 2→33, 11→42, 23→54 and
            ' 29→60. Keys 30 to 32 do not appear in this tree.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PPVolt", "市电三相相电压")
            ' "市电" takes four cells, like "发电", so this text keeps the layout of key 2: 4 + 18 =
            ' 22.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "33", "市电(L-N)220 220 220V ")
            ' Every icon entry in the Mains group passes 2, matching the way Gen passes 1.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "34", "(L-N)220 220 220V ")
            ' This value text is identical to key 4's; only the key and the parent header differ.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "35", "     220 220 220V ")

            ' The Mains 2P3W header pairs with "Gen2P3LVolt" and holds keys 36 to 38.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains2P3LVolt", "市电二相三线电压")
            ' Five spaces stand in for a bracketed tag, as in key 5: 4 + 5 + 13 = 22.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "36", "市电     110 110 220V ")
            ' The icon and value texts of this group are the same 18 characters, as in the Gen
            ' 2P3W group.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "37", "     110 110 220V ")
            ' Key 38 is key 7 plus 31.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "38", "     110 110 220V ")

            ' The Mains line-to-line group, keys 39 to 41.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PLVolt", "市电三相线电压")
            ' 4 + 5 + 13 = 22, as in key 8.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "39", "市电(L-L)380 380 380V ")
            ' The icon text keeps the "(L-L)" tag and drops only the label.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "40", "(L-L)380 380 380V ")
            ' In the value text, five spaces replace the tag.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "41", "     380 380 380V ")

            ' The Mains A-phase group, keys 42 to 45, is the first Mains group with half-row
            ' forms.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAPVolt", "市电A相电压")
            ' 4 + 6 + 7 + 5 = 22, the same split as key 11.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "42", "市电(L1-N)       220V ")
            ' The 11-cell half-row label: 4 + 2 + 5.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "43", "市电  220V ")
            ' This icon text has three leading spaces, eight characters, one more than the Gen
            ' A-phase icon text of key 13.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "44", "   220V ")
            ' The value text repeats the icon text of key 44.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "45", "   220V ")

            ' The Mains average phase group, keys 46 to 49.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAveragePVolt", "市电平均相电压")
            ' 4 + 8 + 5 + 5 = 22, as in key 15.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "46", "市电(LN AVG)     220V ")
            ' The text is the same as key 43's, so the two half-row labels differ only by key and
            ' header.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "47", "市电  220V ")
            ' The icon text is eight characters; it passes 2 like every Mains icon entry.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "48", "   220V ")
            ' The value text repeats key 48.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "49", "   220V ")

            ' The Mains average line group, keys 50 to 53.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAverageLVolt", "市电平均线电压")
            ' 4 + 8 + 5 + 5 = 22, with 380 as the reading.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "50", "市电(LL AVG)     380V ")
            ' An 11-cell half-row label with a 380 reading.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "51", "市电  380V ")
            ' The icon text is eight characters.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "52", "   380V ")
            ' The value text repeats key 52.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "53", "   380V ")

            ' The Mains frequency keys run 54, 56, 57, leaving out 55 in the same way Gen leaves
            ' out 24.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsFrequency", "市电频率")
            ' "市电频率" is 8 cells, followed by a colon, two spaces, "50.0Hz" and five spaces of
            ' padding: 8 + 1 + 2 + 6 + 5 = 22.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "54", "市电频率:  50.0Hz     ")
            ' Like the Gen frequency group, this group has only the icon and value half-row forms.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "56", " 50.0Hz ")
            ' The value text matches the icon text of key 56.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "57", " 50.0Hz ")

            ' The Mains phase group, keys 58 to 60, full-row forms only.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsPhase", "市电相序")
            ' This text is identical to key 27's. The label does not name the source, so only the
            ' header separates the two phase entries.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "58", "相序     0°120°240°")
            ' The icon passes 2 here, where the Gen phase icon passes 1.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "59", "   0°120°240°")
            ' Key 60 is the last Mains key. The load keys begin at 64, so 61 to 63 do not appear
            ' in this tree.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "60", "   0°120°240°")

            ' The Load root header. Its groups cover currents, powers, power factor, percentage
            ' and energy, with keys from 64 to 112.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load", "负载")
            ' The three-phase current group, keys 64 to 66, full-row forms only.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PCurrent", "负载三相电流")
            ' Icon entries for currents and powers in the Load group pass 3; only the energy entry
            ' differs.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "64", "电流  0.0  0.0  0.0 A ")
            ' The icon text drops one leading space from the 18 cells after the label, leaving 17
            ' characters: " 0.0  0.0  0.0 A ".
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "65", " 0.0  0.0  0.0 A ")
            ' The value text repeats the 17-character icon text.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "66", " 0.0  0.0  0.0 A ")

            ' The 2P3W current group uses exactly the same texts as the three-phase group, under
            ' keys 67 to 69. Only the header text tells them apart.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load2PCurrent", "负载二相三线电流")
            ' The text is identical to key 64's.
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "67", "电流  0.0  0.0  0.0 A ")
            ' The icon passes 3 like the other Load current icons.
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "68", " 0.0  0.0  0.0 A ")
            ' The value text repeats key 68.
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "69", " 0.0  0.0  0.0 A ")

            ' The maximum current group, keys 70 to 73, has the four-form layout.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadMaxCurrent", "负载最大电流")
            ' "(MAX)" is five characters, so 4 + 5 + 7 spaces + "0.0" + " A " = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "70", "电流(MAX)       0.0 A ")
            ' Half row: 4 + 1 + 3 + 3 = 11.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "71", "电流 0.0 A ")
            ' The icon text is eight characters, with two leading spaces.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "72", "  0.0 A ")
            ' The value text repeats key 72.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "73", "  0.0 A ")


            ' The A-phase current group, keys 74 to 77.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAPCurrent", "负载A相电流")
            ' "(L1)" is one character shorter than "(MAX)", so one more space goes in: 4 + 4 + 8 +
            ' 3 + 3 = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "74", "电流(L1)        0.0 A ")
            ' The same text as key 71, so these two half-row labels differ only by key and header.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "75", "电流 0.0 A ")
            ' This icon text is seven characters, one space shorter than key 72's.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "76", " 0.0 A ")
            ' The value text repeats key 76.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "77", " 0.0 A ")

            ' The per-phase active power group, keys 78 to 80, full-row forms only.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PkW", "负载三相有功功率")
            ' The load keys run 64 to 80 and then resume at 90, so keys 81 to 89 do not appear in
            ' this tree.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "78", "有功    0    0    0kW ")
            ' The icon text is 17 characters: the three readings, each a right-aligned "0" in a
            ' five-character field, then "kW ".
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "79", "   0    0    0kW ")
            ' The value text repeats the icon text of key 79.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "80", "   0    0    0kW ")

            ' The total active power group, keys 90 to 93, has the four-form layout.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkW", "负载总有功功率")
            ' The 22-cell width decides the padding. "功率 0.0kW         0% " is 4 + 1 + 5 + 9
            ' spaces + 2 + 1 = 22, while the English "Power 0.0kW        0% " needs only 8 spaces
            ' because "Power" takes 5 cells against 4 for the two Chinese characters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "90", "功率 0.0kW         0% ")
            ' 4 + 1 + 5 + 1 = 11, with the reading right after a single space.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "91", "功率 0.0kW ")
            ' The icon text is eight characters: two spaces, "0.0kW" and a space.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "92", "  0.0kW ")
            ' This half-row value carries the percentage after the power, so it fills more of the
            ' half row than the other value entries.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "93", "0.0kW  0% ")

            ' The total reactive power group, keys 94 to 97.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkvar", "负载总无功功率")
            ' "kvar" is one letter longer than "kVA", so this text has no trailing space: 4 + 11 +
            ' 7 = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "94", "功率           0.0kvar")
            ' The Chinese branches use the Latin "Q" for this half-row label, the same text as in
            ' the English branch: 1 + 3 + 7 = 11.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "95", "Q   0.0kvar")
            ' The icon text is eight characters, a space and "0.0kvar".
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "96", " 0.0kvar")
            ' The value text repeats key 96.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "97", " 0.0kvar")


            ' The total apparent power group, keys 98 to 101.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkVA", "负载总视在功率")
            ' 4 + 11 + 6 + 1 = 22. The label "功率" is shared with keys 90, 94 and 106, so the unit
            ' is what tells these full-row texts apart.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "98", "功率           0.0kVA ")
            ' "PS" is the half-row label in every branch: 2 + 2 + 6 + 1 = 11.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "99", "PS  0.0kVA ")
            ' The icon text is eight characters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "100", " 0.0kVA ")
            ' The value text repeats key 100.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "101", " 0.0kVA ")

            ' The power factor group, keys 102, 103 and 105, has Latin labels in every branch.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAveragePF", "负载平均功率因数")
            ' The power factor has no icon entry. Its keys run 102, 103, 105, so 104 does not
            ' appear.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "102", "PF            0.00    ")
            ' 2 + 2 + 4 + 3 = 11.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "103", "PF  0.00   ")
            ' Four spaces replace "PF" in the value text, so it keeps the full 11 characters of
            ' key 103.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "105", "    0.00   ")

            ' The load percentage group, keys 106 to 109.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadPCT", "负载百分比")
            ' 4 + 13 + 4 + 1 = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "106", "功率             100% ")
            ' 4 + 2 + 4 + 1 = 11.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "107", "功率  100% ")
            ' The icon text is six characters: a space, "100%" and a space.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "108", " 100% ")
            ' The value text repeats key 108.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "109", " 100% ")

            ' The energy group, keys 110 to 112, full-row forms only.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadkWh", "累计电能")
            ' An 8-cell label, seven spaces, "0.0kWh" and a space: 8 + 7 + 6 + 1 = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "110", "累计电能       0.0kWh ")
            ' The energy icon entry passes 4, unlike the 3 used by the rest of the Load group.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 4, UserPageEnum_NodeType.FullRow_Icon, "111", "           0.0kWh ")
            ' The value and icon texts are the same 18 characters: eleven spaces and "0.0kWh ".
            ' Key 112 is the last Load key.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "112", "           0.0kWh ")

            ' The Engine root header. Its keys start at 120. The date and time take 116 and
            ' maintenance takes 117 to 119, so 113 to 115 do not appear.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Engine", "发动机")

            ' The engine speed group, keys 120, 122 and 123.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineSpeed", "发动机转速")
            ' The five-character label takes 10 cells: 10 + 4 + 7 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "120", "发动机转速    1500RPM ")
            ' Engine speed has no HalfRow_Str entry, so key 121 does not appear. Its icon entry
            ' passes 6.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 6, UserPageEnum_NodeType.HalfRow_Icon, "122", "1500RPM ")
            ' The value text matches the icon text. Neither has a leading space, because "1500RPM
            ' " already fills eight characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "123", "1500RPM ")


            ' The oil pressure group, keys 124 to 127.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilPressure", "机油压力")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "124", "机油压力       500kPa ")
            ' Oil pressure is the only quantity with two FullRow_Str entries, 124 and 125. The
            ' second shows the same reading in other units and carries no label.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "125", "  72.5PSI    5.0Bar ")
            ' The oil pressure icon entry passes 7.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 7, UserPageEnum_NodeType.HalfRow_Icon, "126", " 500kPa ")
            ' The value text is eight characters: a space, "500kPa" and a space.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "127", " 500kPa ")

            ' The header is keyed "WaterTemperature", and that key stays the same in all three
            ' branches whatever label is shown.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "WaterTemperature", "冷却液温度")
            ' Counting ℃ as two cells: 10 + 7 + 2 + 2 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "128", "冷却液温度       40℃ ")
            ' Both temperature groups pass 8 for their icon entries.
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "130", " 40℃ ")
            ' The keys run 128, 130, 131, leaving out 129. In the four-key groups that slot sits
            ' between the full-row label and the icon.
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "131", " 40℃ ")

            ' The oil temperature group, keys 132, 134 and 135.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilTemperature", "机油温度")
            ' 8 + 9 + 2 + 2 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "132", "机油温度         40℃ ")
            ' Key 133 is left out, like 129 in the coolant temperature group.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "134", " 40℃ ")
            ' The value text repeats the icon text, five characters including ℃.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "135", " 40℃ ")

            ' The fuel level group, keys 136, 138 and 139.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelLevel", "燃油位")
            ' A three-character, 6-cell label: 6 + 12 + 3 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "136", "燃油位            80% ")
            ' Both level groups pass 9 for their icon entries.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "138", " 80% ")
            ' Key 137 does not appear, and the group has no half-row label.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "139", " 80% ")

            ' The coolant level group, keys 140, 142 and 143.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevel", "冷却液位")
            ' 8 + 10 + 3 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "140", "冷却液位          80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "142", " 80% ")
            ' Key 141 does not appear.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "143", " 80% ")

            ' The battery group, keys 144 to 147, is the only Engine group with all four forms.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "PlantBattery", "电池电压")
            ' 4 + 12 + 5 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "144", "电池            27.6V ")
            ' 4 + 1 + 5 + 1 = 11.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "145", "电池 27.6V ")
            ' The battery icon entry passes 10.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 10, UserPageEnum_NodeType.HalfRow_Icon, "146", " 27.6V ")
            ' The value text repeats the icon text of key 146.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "147", " 27.6V ")

            ' The charger voltage group, keys 148, 149 and 151.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ChargerVoltage", "充电机电压")
            ' A 6-cell label: 6 + 10 + 5 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "148", "充电机          27.6V ")
            ' With three Chinese characters the label already takes 6 cells, so the 5-character
            ' value follows with no space: 6 + 5 = 11.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "149", "充电机27.6V")
            ' The charger has no icon entry. Its keys run 148, 149, 151, so 150 does not appear.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "151", " 27.6V ")

            ' The start count group has a single entry, key 152.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunCount", "累计开机次数")
            ' The start count has only a full-row label entry, so keys 153 and 154 do not appear.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunCount").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "152", "累计开机次数      100 ")

            ' The run time group, keys 155 and 156. Key 157 does not appear before the ECU groups
            ' start at 158.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunTime", "累计运行时间")
            ' 8 + 4 + 9 + 1 = 22, with the 9-character hours-and-minutes reading.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "155", "累计运行    100:40:03 ")
            ' Run time has a label entry and an icon entry passing 11, and no value-only entry.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 11, UserPageEnum_NodeType.FullRow_Icon, "156", "       100:40:03 ")

            ' Each ECU quantity has only a FullRow_Str and a HalfRow_Value entry. Their keys come
            ' in blocks of four from 158 to 197, using the first and last of each block.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "JOilTempECU", "机油温度(ECU)")
            ' The text is the same as key 132's, so only the "(ECU)" in the header separates this
            ' entry from the plain oil temperature.
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "158", "机油温度         40℃ ")
            ' The value text matches key 135's.
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "161", " 40℃ ")

            ' The header keyed "ROilTempECU" shows a fuel temperature label. Its keys are 162 and
            ' 165.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilTempECU", "燃油温度(ECU)")
            ' 8 + 9 + 2 + 2 + 1 = 22, as for key 158.
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "162", "燃油温度         40℃ ")
            ' A five-character value, including ℃.
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "165", " 40℃ ")


            ' The header keyed "ROilPressureECU" holds keys 166 and 169.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilPressureECU", "燃油压力(ECU)")
            ' 8 + 7 + 6 + 1 = 22, the same layout as key 124.
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "166", "燃油压力       500kPa ")
            ' The value text is eight characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "169", " 500kPa ")

            ' The inlet temperature group, keys 170 and 173.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "InletTempECU", "进气口温度(ECU)")
            ' A five-character label: 10 + 7 + 2 + 2 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "170", "进气口温度       40℃ ")
            ' A five-character value.
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "173", " 40℃ ")

            ' The exhaust temperature group, keys 174 and 177.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ExhaustTempECU", "排气口温度(ECU)")
            ' The same widths as key 170: 10 + 7 + 5.
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "174", "排气口温度       40℃ ")
            ' A five-character value.
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "177", " 40℃ ")

            ' The turbo pressure group, keys 178 and 181.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TurboPressureECU", "涡轮压力(ECU)")
            ' 8 + 7 + 7 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "178", "涡轮压力       500kPa ")
            ' The value text is eight characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "181", " 500kPa ")

            ' The coolant pressure group, keys 182 and 185.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantPressureECU", "冷却液压力(ECU)")
            ' The five-character label leaves five spaces: 10 + 5 + 7 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "182", "冷却液压力     500kPa ")
            ' The value text is eight characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "185", " 500kPa ")

            ' The ECU coolant level group, keys 186 and 189.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevelECU", "冷却液位(ECU)")
            ' The same text as key 140; the header tells them apart.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "186", "冷却液位          80% ")
            ' The value text matches key 143's.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "189", " 80% ")


            ' The fuel consumption group, keys 190 and 193.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelConsumptionECU", "燃油消耗(ECU)")
            ' 8 + 8 + 6 = 22, where "10L/h " is six characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "190", "燃油消耗        10L/h ")
            ' The value text is seven characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "193", " 10L/h ")

            ' The total fuel consumption group, keys 194 and 197.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TotalFuelConsumptionECU", "累计燃油消耗(ECU)")
            ' A six-character, 12-cell label: 12 + 4 + 6 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "194", "累计燃油消耗    1000L ")
            ' Key 197 is the last Engine key. Keys 198 to 205 do not appear before the maintenance
            ' date's 206.
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "197", " 1000L ")

            ' Maintenance is the last root header added in this branch.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Maintenance", "维护")

            ' The maintenance time group, keys 117 to 119.
            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceTime", "维护时间")
            ' Maintenance keys 117 to 119 fall numerically between the date-and-time key 116 and
            ' engine speed 120. The tree shows nodes in call order, not key order, so moving a
            ' block changes only where it appears. The time icon entry passes 5.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "117", "维护时间       200:00 ")
            ' The icon text is 16 characters: nine spaces and "200:00 ".
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 5, UserPageEnum_NodeType.FullRow_Icon, "118", "         200:00 ")
            ' The value text repeats the icon text.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "119", "         200:00 ")
            ' The maintenance date group, keys 206 to 208, the highest measurement keys in the
            ' tree.
            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceDate", "维护日期")
            ' The label takes 8 cells, followed by 3 spaces, the 10-character date and a trailing
            ' space, 22 in all. The date icon entry passes 12.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "206", "维护日期   2017-03-16 ")
            ' The icon text is 18 characters: seven spaces, the 10-character sample date and a
            ' trailing space.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 12, UserPageEnum_NodeType.FullRow_Icon, "207", "       2017-03-16 ")
            ' The value text repeats the icon text. This is the last entry of the Simplified
            ' branch.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "208", "       2017-03-16 ")
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TraditionalChinese Then
            ' Same three root entries and keys as in the other branches.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.StatusRow, "1", "狀態行")
            ' As in the other branches, the alarm page keeps key "255" and its place after the
            ' status row.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_Alarm, "255", "報警頁")
            ' The user page root entry keeps key "254".
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_UserPage, "254", "用戶信息頁")

            ' The header text changes to the Traditional form, but the "DateTime" key that the
            ' next line looks up does not.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "DateTime", "日期時間")
            ' Same single value entry as in the other branches.
            AddNode(TreeView1.Nodes("DateTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "116", "2016-09-27 2 14:46:53 ")

            ' Only the shown text changes; the "Gen" key is reused by every line of the Gen block
            ' below.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen", "發電")

            ' The Traditional texts keep the 22-cell and 11-cell widths with the same padding,
            ' because the character counts match the Simplified labels.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PPVolt", "發電三相相電壓")
            ' "發電" is two characters, so the 4 + 18 = 22 layout of the Simplified key 2 carries
            ' over unchanged.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "2", "發電(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "3", "(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "4", "     220 220 220V ")

            ' The header text changes between the Chinese branches, but "Gen2P3LVolt" must stay as
            ' it is for the three lookups that follow.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen2P3LVolt", "發電二相三綫電壓")
            ' 4 + 5 + 13 = 22, as in the Simplified branch.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "5", "發電     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "6", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "7", "     110 110 220V ")

            ' The line-to-line group, keys 8 to 10.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PLVolt", "發電三相綫電壓")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "8", "發電(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "9", "(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "10", "     380 380 380V ")

            ' The A-phase group, keys 11 to 14, with the same half-row forms as in the Simplified
            ' branch.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAPVolt", "發電A相電壓")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "11", "發電(L1-N)       220V ")
            ' 4 + 2 + 5 = 11.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "12", "發電  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "13", "  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "14", "  220V ")

            ' The average phase group, keys 15 to 18.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAveragePVolt", "發電平均相電壓")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "15", "發電(LN AVG)     220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "16", "發電  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "17", "   220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "18", "   220V ")

            ' The average line group, keys 19 to 22.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAverageLVolt", "發電平均綫電壓")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "19", "發電(LL AVG)     380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "20", "發電  380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "21", "   380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "22", "   380V ")

            ' The frequency group keeps the 23, 25, 26 keys.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenFrequency", "發電頻率")
            ' 8 + 1 + 2 + 6 + 5 = 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "23", "發電頻率:  50.0Hz     ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "25", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "26", " 50.0Hz ")

            ' The phase group; texts 27 to 29 match the Simplified ones character for character.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenPhase", "發電相序")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "27", "相序     0°120°240°")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "28", "   0°120°240°")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "29", "   0°120°240°")

            ' The Mains root header; its keys 33 to 60 match the Simplified branch.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains", "市電")

            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PPVolt", "市電三相相電壓")
            ' 4 + 18 = 22, as for "市电" in the Simplified branch.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "33", "市電(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "34", "(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "35", "     220 220 220V ")

            ' The 2P3W Mains group, keys 36 to 38.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains2P3LVolt", "市電二相三綫電壓")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "36", "市電     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "37", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "38", "     110 110 220V ")

            ' The line-to-line Mains group, keys 39 to 41.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PLVolt", "市電三相綫電壓")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "39", "市電(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "40", "(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "41", "     380 380 380V ")

            ' The Mains A-phase group, keys 42 to 45.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAPVolt", "市電A相電壓")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "42", "市電(L1-N)       220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "43", "市電  220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "44", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "45", "   220V ")

            ' The Mains average phase group, keys 46 to 49.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAveragePVolt", "市電平均相電壓")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "46", "市電(LN AVG)     220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "47", "市電  220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "48", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "49", "   220V ")

            ' The Mains average line group, keys 50 to 53.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAverageLVolt", "市電平均綫電壓")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "50", "市電(LL AVG)     380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "51", "市電  380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "52", "   380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "53", "   380V ")

            ' The Mains frequency keys run 54, 56, 57, as in the Simplified branch.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsFrequency", "市電頻率")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "54", "市電頻率:  50.0Hz     ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "56", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "57", " 50.0Hz ")

            ' The Mains phase group, keys 58 to 60.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsPhase", "市電相序")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "58", "相序     0°120°240°")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "59", "   0°120°240°")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "60", "   0°120°240°")

            ' The Load root header. Keys 64 to 112 are laid out as in the Simplified branch.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load", "負載")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PCurrent", "負載三相電流")
            ' "電流" takes four cells, so 4 + 18 = 22 as before.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "64", "電流  0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "65", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "66", " 0.0  0.0  0.0 A ")

            ' As in the Simplified branch, the 2P3W current texts duplicate the three-phase ones.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load2PCurrent", "負載二相三綫電流")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "67", "電流  0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "68", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "69", " 0.0  0.0  0.0 A ")

            ' The maximum current group, keys 70 to 73.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadMaxCurrent", "負載最大電流")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "70", "電流(MAX)       0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "71", "電流 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "72", "  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "73", "  0.0 A ")


            ' The A-phase current group, keys 74 to 77.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAPCurrent", "負載A相電流")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "74", "電流(L1)        0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "75", "電流 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "76", " 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "77", " 0.0 A ")

            ' The per-phase active power group, keys 78 to 80.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PkW", "負載三相有功功率")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "78", "有功    0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "79", "   0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "80", "   0    0    0kW ")

            ' The total active power group resumes at key 90.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkW", "負載總有功功率")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "90", "功率 0.0kW         0% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "91", "功率 0.0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "92", "  0.0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "93", "0.0kW  0% ")

            ' The reactive power group keeps the Latin "Q" half-row label.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkvar", "負載總無功功率")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "94", "功率           0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "95", "Q   0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "96", " 0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "97", " 0.0kvar")


            ' The apparent power group keeps the Latin "PS" half-row label.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkVA", "負載總視在功率")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "98", "功率           0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "99", "PS  0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "100", " 0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "101", " 0.0kVA ")

            ' The power factor group keys are 102, 103 and 105.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAveragePF", "負載平均功率因數")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "102", "PF            0.00    ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "103", "PF  0.00   ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "105", "    0.00   ")

            ' The load percentage group, keys 106 to 109.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadPCT", "負載百分比")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "106", "功率             100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "107", "功率  100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "108", " 100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "109", " 100% ")

            ' The energy group, keys 110 to 112, with the icon entry passing 4.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadkWh", "累計電能")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "110", "累計電能       0.0kWh ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 4, UserPageEnum_NodeType.FullRow_Icon, "111", "           0.0kWh ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "112", "           0.0kWh ")

            ' The Engine root header; its keys start at 120.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Engine", "發動機")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineSpeed", "發動機轉速")
            ' A five-character, 10-cell label: 10 + 4 + 7 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "120", "發動機轉速    1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 6, UserPageEnum_NodeType.HalfRow_Icon, "122", "1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "123", "1500RPM ")


            ' The oil pressure group keeps both full-row entries, 124 and 125.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilPressure", "機油壓力")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "124", "機油壓力       500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "125", "  72.5PSI    5.0Bar ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 7, UserPageEnum_NodeType.HalfRow_Icon, "126", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "127", " 500kPa ")

            ' The header text changes, but the key stays "WaterTemperature".
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "WaterTemperature", "冷却液溫度")
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "128", "冷却液溫度       40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "130", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "131", " 40℃ ")

            ' The oil temperature group, keys 132, 134 and 135.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilTemperature", "機油溫度")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "132", "機油溫度         40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "134", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "135", " 40℃ ")

            ' The fuel level group; its text is the same in both Chinese branches.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelLevel", "燃油位")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "136", "燃油位            80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "138", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "139", " 80% ")

            ' The coolant level group, keys 140, 142 and 143.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevel", "冷却液位")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "140", "冷却液位          80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "142", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "143", " 80% ")

            ' The battery group, keys 144 to 147.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "PlantBattery", "電池電壓")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "144", "電池            27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "145", "電池 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 10, UserPageEnum_NodeType.HalfRow_Icon, "146", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "147", " 27.6V ")

            ' The charger group, keys 148, 149 and 151.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ChargerVoltage", "充電機電壓")
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "148", "充電機          27.6V ")
            ' Three characters take six cells, so, as in the Simplified branch, the reading
            ' follows with no space: 6 + 5 = 11.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "149", "充電機27.6V")
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "151", " 27.6V ")

            ' The start count keeps its single key, 152.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunCount", "累計開機次數")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunCount").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "152", "累計開機次數      100 ")

            ' The run time group, keys 155 and 156.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunTime", "累計運行時間")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "155", "累計運行    100:40:03 ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 11, UserPageEnum_NodeType.FullRow_Icon, "156", "       100:40:03 ")

            ' The ECU groups follow with the same key pairs as in the Simplified branch, 158 and
            ' 161 first.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "JOilTempECU", "機油溫度(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "158", "機油溫度         40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "161", " 40℃ ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilTempECU", "燃油溫度(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "162", "燃油溫度         40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "165", " 40℃ ")


            ' The header keyed "ROilPressureECU", keys 166 and 169.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilPressureECU", "燃油壓力(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "166", "燃油壓力       500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "169", " 500kPa ")

            ' The inlet temperature group, keys 170 and 173.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "InletTempECU", "進氣口溫度(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "170", "進氣口溫度       40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "173", " 40℃ ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ExhaustTempECU", "排氣口溫度(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "174", "排氣口溫度       40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "177", " 40℃ ")

            ' The turbo pressure group, keys 178 and 181.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TurboPressureECU", "渦輪壓力(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "178", "渦輪壓力       500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "181", " 500kPa ")

            ' The coolant pressure group, keys 182 and 185.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantPressureECU", "冷却液壓力(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "182", "冷却液壓力     500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "185", " 500kPa ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevelECU", "冷却液位(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "186", "冷却液位          80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "189", " 80% ")


            ' The fuel consumption group, keys 190 and 193.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelConsumptionECU", "燃油消耗(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "190", "燃油消耗        10L/h ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "193", " 10L/h ")

            ' The total fuel group, keys 194 and 197.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TotalFuelConsumptionECU", "累計燃油消耗(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "194", "累計燃油消耗    1000L ")
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "197", " 1000L ")

            ' The maintenance header closes the Traditional branch's root groups.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Maintenance", "維護")

            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceTime", "維護時間")
            ' 8 + 7 + 6 + 1 = 22, as in the Simplified branch.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "117", "維護時間       200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 5, UserPageEnum_NodeType.FullRow_Icon, "118", "         200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "119", "         200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceDate", "維護日期")
            ' 8 + 3 + 10 + 1 = 22.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "206", "維護日期   2017-03-16 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 12, UserPageEnum_NodeType.FullRow_Icon, "207", "       2017-03-16 ")
            ' The last entry of the Traditional branch.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "208", "       2017-03-16 ")
        Else
            ' The English branch keeps the same three root keys; only the texts are in English.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.StatusRow, "1", "Status")
            ' Key "255", as in the Chinese branches.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_Alarm, "255", "Alarm Page")
            ' Key "254", as in the Chinese branches.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_UserPage, "254", "User Information Page")

            ' The "DateTime" key must match the lookup on the next line exactly, apart from letter
            ' case.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "DateTime", "Date and Time")
            ' Same single value entry as in the Chinese branches.
            AddNode(TreeView1.Nodes("DateTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "116", "2016-09-27 2 14:46:53 ")

            ' The header shows "Generator" but keeps the key "Gen", which every line of this block
            ' looks up.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen", "Generator")

            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PPVolt", "Gens 3P Phase Voltage")
            ' "Gens" takes four cells, the same as "发电", so 4 + 18 = 22 is unchanged.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "2", "Gens(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "3", "(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "4", "     220 220 220V ")

            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen2P3LVolt", "Gens 2P3W Voltage")
            ' 4 + 5 + 13 = 22, as in the Chinese key 5 texts.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "5", "Gens     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "6", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "7", "     110 110 220V ")

            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PLVolt", "Gens 3P Line Voltage")
            ' 4 + 5 + 13 = 22, with "(L-L)".
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "8", "Gens(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "9", "(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "10", "     380 380 380V ")

            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAPVolt", "Gens A Phase Voltage")
            ' 4 + 6 + 7 + 5 = 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "11", "Gens(L1-N)       220V ")
            ' English half-row labels are padded to 11 characters, for example "Gens  220V " is 4
            ' + 2 + 5.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "12", "Gens  220V ")
            ' The icon text is seven characters, as in the Chinese branches.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "13", "  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "14", "  220V ")

            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAveragePVolt", "Gens Avg Phase Voltage")
            ' 4 + 8 + 5 + 5 = 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "15", "Gens(LN AVG)     220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "16", "Gens  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "17", "   220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "18", "   220V ")

            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAverageLVolt", "Gens Avg Line Voltage")
            ' 4 + 8 + 5 + 5 = 22, with 380.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "19", "Gens(LL AVG)     380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "20", "Gens  380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "21", "   380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "22", "   380V ")

            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenFrequency", "Generator Frequency")
            ' "GensFreq" is eight letters, the same cells as "发电频率", so the padding is identical:
            ' 8 + 1 + 2 + 6 + 5 = 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "23", "GensFreq:  50.0Hz     ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "25", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "26", " 50.0Hz ")

            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenPhase", "Generator Phase")
            ' "Phase" is five letters followed by four spaces, where the 4-cell "相序" has five, so
            ' the angles start in the same column, 9.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "27", "Phase    0°120°240°")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "28", "   0°120°240°")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "29", "   0°120°240°")

            ' Here the shown text and the key are both "Mains".
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains", "Mains")

            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PPVolt", "Mains 3P Phase Voltage")
            ' The Mains row label is "Main", four letters like "Gens", so the rest of the text
            ' keeps the same layout as the generator row.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "33", "Main(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "34", "(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "35", "     220 220 220V ")

            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains2P3LVolt", "Mains 2P3W Voltage")
            ' 4 + 5 + 13 = 22.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "36", "Main     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "37", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "38", "     110 110 220V ")

            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PLVolt", "Mains 3P Line Voltage")
            ' 4 + 5 + 13 = 22, with "(L-L)".
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "39", "Main(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "40", "(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "41", "     380 380 380V ")

            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAPVolt", "Mains A Phase Voltage")
            ' 4 + 6 + 7 + 5 = 22.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "42", "Main(L1-N)       220V ")
            ' 4 + 2 + 5 = 11.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "43", "Main  220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "44", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "45", "   220V ")

            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAveragePVolt", "Mains Avg Phase Voltage")
            ' 4 + 8 + 5 + 5 = 22.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "46", "Main(LN AVG)     220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "47", "Main  220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "48", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "49", "   220V ")

            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAverageLVolt", "Mains Avg Line Voltage")
            ' 4 + 8 + 5 + 5 = 22, with 380.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "50", "Main(LL AVG)     380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "51", "Main  380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "52", "   380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "53", "   380V ")

            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsFrequency", "Mains Frequency")
            ' "MainFreq" is eight letters: 8 + 1 + 2 + 6 + 5 = 22.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "54", "MainFreq:  50.0Hz     ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "56", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "57", " 50.0Hz ")

            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsPhase", "Mains Phase")
            ' The same text as key 27 in this branch; only the header separates them.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "58", "Phase    0°120°240°")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "59", "   0°120°240°")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "60", "   0°120°240°")

            ' The Load root header, keys 64 to 112.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load", "Load")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PCurrent", "Load 3P Current")
            ' "Amp   0.0  0.0  0.0 A " is 3 + 6 + 5 + 5 + 3 = 22, the width the Chinese "电流" text
            ' reaches at 4 + 18.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "64", "Amp   0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "65", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "66", " 0.0  0.0  0.0 A ")

            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load2PCurrent", "Load 2P3W Current")
            ' The same text as key 64; the 2P3W header alone tells them apart.
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "67", "Amp   0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "68", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "69", " 0.0  0.0  0.0 A ")

            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadMaxCurrent", "Load Max Current")
            ' "Amp" is three cells against four for "电流", so eight spaces are needed where the
            ' Chinese text has seven: 3 + 5 + 8 + 3 + 3 = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "70", "Amp(MAX)        0.0 A ")
            ' 3 + 2 + 3 + 3 = 11.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "71", "Amp  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "72", "  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "73", "  0.0 A ")


            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAPCurrent", "Load A Phase Current")
            ' 3 + 4 + 9 + 3 + 3 = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "74", "Amp(L1)         0.0 A ")
            ' The same text as key 71 in this branch.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "75", "Amp  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "76", " 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "77", " 0.0 A ")

            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PkW", "Load 3P kW")
            ' "Power" is five letters, one more than the Chinese label's cells, so one space less:
            ' 5 + 17 = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "78", "Power   0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "79", "   0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "80", "   0    0    0kW ")

            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkW", "Load Total kW")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "90", "Power 0.0kW        0% ")
            ' The five-letter label leaves no room for a trailing space: 5 + 1 + 5 = 11.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "91", "Power 0.0kW")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "92", "  0.0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "93", "0.0kW  0% ")

            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkvar", "Load Total kvar")
            ' 5 + 10 + 7 = 22, with no trailing space.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "94", "Power          0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "95", "Q   0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "96", " 0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "97", " 0.0kvar")


            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkVA", "Load Total KVA")
            ' 5 + 10 + 6 + 1 = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "98", "Power          0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "99", "PS  0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "100", " 0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "101", " 0.0kVA ")

            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAveragePF", "Load Avg Power Factor")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "102", "PF            0.00    ")
            ' The power factor texts are the same in all three branches.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "103", "PF  0.00   ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "105", "    0.00   ")

            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadPCT", "Load Percentage")
            ' 5 + 12 + 4 + 1 = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "106", "Power            100% ")
            ' 5 + 1 + 4 + 1 = 11.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "107", "Power 100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "108", " 100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "109", " 100% ")

            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadkWh", "Total Energy")
            ' 6 + 9 + 6 + 1 = 22.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "110", "Energy         0.0kWh ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 4, UserPageEnum_NodeType.FullRow_Icon, "111", "           0.0kWh ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "112", "           0.0kWh ")

            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Engine", "Engine")

            ' The header shows only "Speed", while the key stays "EngineSpeed".
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineSpeed", "Speed")
            ' "Speed         1500RPM " is 5 + 9 + 8 = 22, so a longer label must lose the same
            ' number of spaces.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "120", "Speed         1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 6, UserPageEnum_NodeType.HalfRow_Icon, "122", "1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "123", "1500RPM ")


            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilPressure", "Oil pressure")
            ' 12 + 3 + 6 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "124", "Oil pressure   500kPa ")
            ' This second full-row text is the same in every branch.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "125", "  72.5PSI    5.0Bar ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 7, UserPageEnum_NodeType.HalfRow_Icon, "126", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "127", " 500kPa ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "WaterTemperature", "Coolant Temperature")
            ' Counting ℃ as two cells: 12 + 5 + 2 + 2 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "128", "Coolant Temp     40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "130", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "131", " 40℃ ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilTemperature", "Oil Temperature")
            ' 8 + 9 + 2 + 2 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "132", "Oil Temp         40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "134", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "135", " 40℃ ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelLevel", "Fuel level")
            ' 10 + 8 + 3 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "136", "Fuel level        80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "138", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "139", " 80% ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevel", "Coolant Level")
            ' 13 + 5 + 3 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "140", "Coolant Level     80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "142", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "143", " 80% ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "PlantBattery", "Plant Battery")
            ' 3 + 13 + 5 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "144", "BAT             27.6V ")
            ' 3 + 2 + 5 + 1 = 11.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "145", "BAT  27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 10, UserPageEnum_NodeType.HalfRow_Icon, "146", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "147", " 27.6V ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ChargerVoltage", "Charger Voltage")
            ' "W/L" is three characters like "BAT", so the spacing matches key 144's.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "148", "W/L             27.6V ")
            ' Three Latin characters take three cells rather than the six of "充电机", so a two-space
            ' gap fits: 3 + 2 + 5 + 1 = 11.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "149", "W/L  27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "151", " 27.6V ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunCount", "Total Start Times")
            ' 6 + 12 + 3 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunCount").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "152", "Starts            100 ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunTime", "Total Run Time")
            ' "RunHours" is eight letters, the cells of "累计运行", so the spacing is the same: 8 + 4
            ' + 9 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "155", "RunHours    100:40:03 ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 11, UserPageEnum_NodeType.FullRow_Icon, "156", "       100:40:03 ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "JOilTempECU", "Oil Temperature(ECU)")
            ' 9 + 8 + 2 + 2 + 1 = 22; the full stop takes one of the spaces that key 132's text
            ' has.
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "158", "Oil Temp.        40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "161", " 40℃ ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilTempECU", "Fuel Temperature(ECU)")
            ' 10 + 7 + 2 + 2 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "162", "Fuel Temp.       40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "165", " 40℃ ")


            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilPressureECU", "Fuel Pressure(ECU)")
            ' 13 + 2 + 6 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "166", "Fuel Pressure  500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "169", " 500kPa ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "InletTempECU", "Inlet Temperature(ECU)")
            ' 11 + 6 + 2 + 2 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "170", "Inlet Temp.      40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "173", " 40℃ ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ExhaustTempECU", "Exhaust Temperature(ECU)")
            ' 13 + 4 + 2 + 2 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "174", "Exhaust Temp.    40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "177", " 40℃ ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TurboPressureECU", "Turbo Pressure(ECU)")
            ' 14 + 1 + 6 + 1 = 22, leaving a single space before the reading.
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "178", "Turbo Pressure 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "181", " 500kPa ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantPressureECU", "Coolant Pressure(ECU)")
            ' The shortened label keeps one space: 14 + 1 + 6 + 1 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "182", "Coolant Press. 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "185", " 500kPa ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevelECU", "Coolant Level(ECU)")
            ' The same text as key 140 in this branch.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "186", "Coolant Level     80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "189", " 80% ")


            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelConsumptionECU", "Fuel Consumption(ECU)")
            ' 12 + 4 + 6 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "190", "Fuel Consum.    10L/h ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "193", " 10L/h ")

            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TotalFuelConsumptionECU", "Total Fuel Consumption(ECU)")
            ' 13 + 3 + 6 = 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "194", "TotalFuelUsed   1000L ")
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "197", " 1000L ")

            ' Maintenance is the last root header here, as in the Chinese branches.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Maintenance", "Maintenance")

            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceTime", "Maintenance Time")
            ' "Maintenance    200:00 " is 11 + 4 + 7 = 22.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "117", "Maintenance    200:00 ")
            ' The icon text is 16 characters, the same as in the Chinese branches.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 5, UserPageEnum_NodeType.FullRow_Icon, "118", "         200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "119", "         200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceDate", "Maintenance Date")
            ' An 11-letter label plus the 10-character date and a trailing space already make 22,
            ' so the label runs into the date with no gap.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "206", "Maintenance2017-03-16 ")
            ' The icon text is 18 characters, seven spaces, the sample date and a space.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 12, UserPageEnum_NodeType.FullRow_Icon, "207", "       2017-03-16 ")
            ' The last entry of the method. The EndUpdate call that follows sits after End If, so
            ' it runs whichever branch was taken.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "208", "       2017-03-16 ")
        End If
        ' Matches the BeginUpdate above. The tree repaints only once every node has been added.
        TreeView1.EndUpdate()
    End Sub

#End Region

End Class
