Partial Public Class Frm_UserPage_HGM9800N
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills TreeView1 with every item that can be placed on the custom display page. Each item
    ''' goes through AddNode with five arguments: the collection to add to, a number that is nonzero
    ''' only on Icon items, the node type, a key, and the text shown in the tree. Group headers use
    ''' NoDragMove, and page items and readings use the other node types. The three language
    ''' branches below add the same keys, types and numbers in the same order and differ only in the
    ''' last argument. An item added, removed or renumbered in one branch has to be changed in the
    ''' other two, or the tree offers different items depending on the language.
    ''' </summary>
    Private Sub LoadTreeview()
        ' Clearing first lets this method run again, for example after a language change, without
        ' stacking a second copy of the tree. It also matters for the lookups below: a key lookup
        ' returns the first node with that key, so an old "Gen" node left in place would receive
        ' the new children.
        TreeView1.Nodes.Clear()

        ' BeginUpdate holds off repainting while about two hundred nodes are added in one branch.
        ' It stays in effect until the EndUpdate at the end of the method.
        TreeView1.BeginUpdate()


        ' Only the two Chinese values are tested. Every other language value falls through to the
        ' English branch.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese_Simple Then
            ' The three page-level items sit directly under the root with no children, keyed "1",
            ' "255" and "254". They are the only root items that are not NoDragMove group headers.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.StatusRow, "1", "状态行")
            ' The alarm page and the user page take 255 and 254. These are the two highest keys in
            ' the method, well clear of 208, the highest key any reading uses. Like the status
            ' row, they pass 0 as the second argument and get no children, so no later line looks
            ' anything up beneath them.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_Alarm, "255", "报警页")
            ' No line looks up a page-level item by key. The chained lookups below go only through
            ' group and reading headers, so reordering or removing one of these three root items
            ' leaves every later AddNode call working.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_UserPage, "254", "用户信息页")

            ' A group header must be added before anything is looked up under it. The next line
            ' finds it with TreeView1.Nodes("DateTime"), and the key match ignores case. If no
            ' node has that key, the indexer returns Nothing and the .Nodes access throws a
            ' NullReferenceException.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "DateTime", "日期时间")
            ' DateTime holds a single FullRow_Value item, and its text is 22 characters, the same
            ' width as the full-row texts below. Key 116 shows that numeric keys don't follow tree
            ' order: 117 to 119 appear much later under Maintenance.
            AddNode(TreeView1.Nodes("DateTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "116", "2016-09-27 2 14:46:53 ")

            ' The lookups chain through every level, as in
            ' TreeView1.Nodes("Gen").Nodes("Gen3PPVolt"). The string indexer searches only the
            ' direct children of the collection it is called on, so TreeView1.Nodes("Gen3PPVolt")
            ' would return Nothing.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen", "发电")
            ' A reading that has only full-row forms takes three consecutive keys: FullRow_Str,
            ' FullRow_Icon, FullRow_Value, here 2, 3 and 4. The next two readings continue with 5
            ' to 7 and 8 to 10.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PPVolt", "发电三相相电压")
            ' The FullRow_Str texts are laid out to 22 columns when each non-ASCII character
            ' (Chinese, ℃, °) counts as two. For example, "发电(L-N)220 220 220V " is 20 characters,
            ' 2 of them Chinese, giving 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "2", "发电(L-N)220 220 220V ")
            ' The second argument is 0 on every item except the Icon ones. All generator icons
            ' pass 1, all mains icons pass 2, and the other groups have their own values.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "3", "(L-N)220 220 220V ")
            ' This Value text is the Icon text with its "(L-N)" prefix replaced by five blanks.
            ' Both are 18 characters, four short of the 22-column Str form. The Icon item passes 1
            ' and this Value item passes 0, although both sit under the same reading header and
            ' show the same three figures.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "4", "     220 220 220V ")
            ' Each reading header goes into the Gen collection found by key, and its children then
            ' reach it through a chain of two lookups. Renaming a key such as "Gen2P3LVolt" means
            ' changing this line and each child line in all three branches. A child line left with
            ' the old key gets Nothing from the indexer and throws.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen2P3LVolt", "发电二相三线电压")
            ' "发电     110 110 220V " is 20 characters. Its 2 Chinese characters give 4 columns,
            ' and five blanks fill the place the three-phase rows give to their bracketed wiring
            ' label. "110 110 220V " adds 13, for 22 columns.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "5", "发电     110 110 220V ")
            ' Unlike the three-phase reading, the two-phase three-wire reading uses one string for
            ' both its Icon and Value texts: five blanks and "110 110 220V ", 18 characters in
            ' all.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "6", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "7", "     110 110 220V ")
            ' The line-voltage reading repeats the shape of the phase-voltage reading. It has
            ' three keys, 8 to 10, and the same 18-character icon and value widths, with "(L-L)"
            ' in place of "(L-N)" and 380 in place of 220.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PLVolt", "发电三相线电压")
            ' "发电(L-L)380 380 380V " is 20 characters and 22 columns, the same as its "(L-N)"
            ' counterpart at key 2, since only the letters inside the brackets and the digits
            ' change.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "8", "发电(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "9", "(L-L)380 380 380V ")
            ' The five leading blanks of each FullRow_Value text fill the columns the matching
            ' Icon text gives to its bracketed prefix. Each value form is therefore 18 characters,
            ' the same as its icon form.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "10", "     380 380 380V ")
            ' GenAPVolt is the first Gen header whose children include half-row items. From here
            ' on, the generator keys step in fours instead of threes.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAPVolt", "发电A相电压")
            ' A reading that also has half-row forms takes four consecutive keys: FullRow_Str,
            ' HalfRow_Str, HalfRow_Icon, HalfRow_Value, here 11 to 14. Generator voltages use 2 to
            ' 10 in threes, then 11 to 22 in fours.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "11", "发电(L1-N)       220V ")
            ' The HalfRow_Str texts take half the full width, 11 columns. "发电  220V " is 9
            ' characters, 2 of them Chinese, giving 11.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "12", "发电  220V ")
            ' The half-row Icon and Value texts here are "  220V ", 7 characters with two leading
            ' blanks. The two average-voltage readings below and every Mains voltage half-row text
            ' use three blanks and 8 characters. Copying a text between these rows changes its
            ' width by one.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "13", "  220V ")
            ' The HalfRow_Value has the same text as the HalfRow_Icon before it. Only the node
            ' type, the key 14 and the second argument 0 tell the two items apart.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "14", "  220V ")
            ' Average phase voltage uses the same four-key layout as A-phase voltage, keys 15 to
            ' 18, with "(LN AVG)" in the full-row label in place of "(L1-N)".
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAveragePVolt", "发电平均相电压")
            ' "发电(LN AVG)     220V " is 20 characters: 2 Chinese characters, the 8-character "(LN
            ' AVG)", five blanks and "220V ". The Chinese characters count double, which gives 22
            ' columns.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "15", "发电(LN AVG)     220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "16", "发电  220V ")
            ' Three blanks before "220V " make the 8-character form that this reading and the
            ' average line voltage share. It is one character wider than the A-phase icon at key
            ' 13.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "17", "   220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "18", "   220V ")
            ' Average line voltage copies average phase voltage with "(LL AVG)" and 380, keys 19
            ' to 22. It is the last generator voltage reading.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAverageLVolt", "发电平均线电压")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "19", "发电(LL AVG)     380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "20", "发电  380V ")
            ' The icon passes 1 like every generator icon. After key 22 the generator runs leave
            ' the voltage readings, and the next run starts at 23 with frequency.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "21", "   380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "22", "   380V ")
            ' GenFrequency's children are a full-row label, a half-row icon and a half-row value,
            ' but no half-row label. Its run therefore holds three items in four key places.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenFrequency", "发电频率")
            ' Frequency has no HalfRow_Str, so key 24 is left unused and the icon and value keep
            ' the third and fourth places of the run, 25 and 26. "发电频率:  50.0Hz     " is 18
            ' characters, 4 of them Chinese, giving 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "23", "发电频率:  50.0Hz     ")
            ' " 50.0Hz " is 8 characters: a leading blank, the value and a trailing blank. The
            ' HalfRow_Value on the next line uses the identical string.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "25", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "26", " 50.0Hz ")
            ' GenPhase is the last Gen header added, and it is also the last Gen child shown.
            ' Reading headers appear under their group in the order of the AddNode calls, whatever
            ' their keys.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenPhase", "发电相序")
            ' Phase sequence has only full-row forms, keys 27 to 29. "相序     0°120°240°" is 17
            ' characters, and the 2 Chinese characters and 3 degree signs each add one column,
            ' giving 22. Gen keys end at 29 and Mains starts at 33, so 30 to 32 carry no item.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "27", "相序     0°120°240°")
            ' "   0°120°240°" is 13 characters: three blanks and the three angles with their
            ' degree signs. The FullRow_Value on the next line uses the same string.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "28", "   0°120°240°")
            ' Here the full-row value has the same text as the icon. In the three-phase voltage
            ' readings, the icon text carries a bracketed prefix that the value text replaces with
            ' blanks.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "29", "   0°120°240°")

            ' The Mains group mirrors Gen item for item. Every key is moved up by 31 (2 becomes
            ' 33, 11 becomes 42, 29 becomes 60), and the icon number is 2 instead of 1.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains", "市电")
            ' The Mains reading header keys repeat the Gen ones with "Mains" in place of "Gen".
            ' The two subtrees never share a header key, and even a shared one would not clash,
            ' because each string lookup searches only the children of one parent.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PPVolt", "市电三相相电压")
            ' "市电(L-N)220 220 220V " has the same 20-character, 22-column shape as the generator
            ' row at key 2. Only the first two characters differ.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "33", "市电(L-N)220 220 220V ")
            ' Mains icons pass 2 as the second argument.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "34", "(L-N)220 220 220V ")
            ' Key 35 is generator key 4 plus 31. Adding 31 to any generator key from 2 to 29 gives
            ' its Mains counterpart, down to 60.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "35", "     220 220 220V ")
            ' Keys 36 to 38 mirror generator keys 5 to 7, the two-phase three-wire reading, with
            ' the same 18-character icon and value texts.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains2P3LVolt", "市电二相三线电压")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "36", "市电     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "37", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "38", "     110 110 220V ")
            ' Keys 39 to 41 mirror generator keys 8 to 10. The icon text keeps its "(L-L)" prefix,
            ' and the value text replaces it with blanks.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PLVolt", "市电三相线电压")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "39", "市电(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "40", "(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "41", "     380 380 380V ")
            ' The Mains A-phase run, 42 to 45, corresponds to generator 11 to 14. It is the first
            ' Mains reading with half-row items.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAPVolt", "市电A相电压")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "42", "市电(L1-N)       220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "43", "市电  220V ")
            ' This A-phase icon text has three leading blanks and is 8 characters, one wider than
            ' the generator A-phase icon at key 13 in this same branch.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "44", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "45", "   220V ")
            ' Keys 46 to 49 correspond to generator keys 15 to 18, with "市电" as the row label in
            ' both the full-row and half-row texts.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAveragePVolt", "市电平均相电压")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "46", "市电(LN AVG)     220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "47", "市电  220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "48", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "49", "   220V ")
            ' Keys 50 to 53 correspond to generator keys 19 to 22 and close the Mains voltage
            ' readings.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAverageLVolt", "市电平均线电压")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "50", "市电(LL AVG)     380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "51", "市电  380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "52", "   380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "53", "   380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsFrequency", "市电频率")
            ' Mains frequency has the same gap as the generator one: with no HalfRow_Str, 55 is
            ' skipped and the icon and value keep 56 and 57.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "54", "市电频率:  50.0Hz     ")
            ' The icon passes 2 like every Mains icon. Its text " 50.0Hz " matches the generator
            ' frequency icon exactly, so only the header and key 56 set it apart.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "56", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "57", " 50.0Hz ")
            ' Keys 58 to 60 are the last Mains keys, generator 27 to 29 plus 31. The FullRow_Str
            ' text "相序     0°120°240°" is the same as the generator's, so in the tree only the
            ' group header shows which source a phase-sequence row belongs to.
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsPhase", "市电相序")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "58", "相序     0°120°240°")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "59", "   0°120°240°")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "60", "   0°120°240°")

            ' Load icons pass 3, except the energy total, which passes 4. Load keys run 64 to 80
            ' and then jump to 90, so 81 to 89 carry no item.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load", "负载")
            ' The Load runs are not all one length. The two multi-phase currents and the
            ' three-phase power take three keys each (64 to 69 and 78 to 80). The max and A-phase
            ' currents take four each (70 to 77).
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PCurrent", "负载三相电流")
            ' The three-phase and two-phase three-wire currents have identical texts in every
            ' language. Only the header label and the keys (64 to 66 against 67 to 69) tell them
            ' apart.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "64", "电流  0.0  0.0  0.0 A ")
            ' " 0.0  0.0  0.0 A " is 17 characters: three current figures and the unit, with no
            ' label. The FullRow_Value on the next line is the same string.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "65", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "66", " 0.0  0.0  0.0 A ")
            ' Because the rows at keys 64 and 67 carry identical text, a change to one of them has
            ' to be repeated in the other for the two readings to keep matching, in each of the
            ' three branches.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load2PCurrent", "负载二相三线电流")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "67", "电流  0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "68", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "69", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadMaxCurrent", "负载最大电流")
            ' "电流(MAX)       0.0 A " is 2 Chinese characters, "(MAX)", seven blanks and "0.0 A ".
            ' That makes 20 characters and 22 columns.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "70", "电流(MAX)       0.0 A ")
            ' "电流 0.0 A " is 9 characters, 2 of them Chinese, giving the 11-column half width.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "71", "电流 0.0 A ")
            ' "  0.0 A " is 8 characters. The A-phase current icon at key 76 uses " 0.0 A ", 7
            ' characters, so the two current icon forms differ by one leading blank.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "72", "  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "73", "  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAPCurrent", "负载A相电流")
            ' "电流(L1)        0.0 A " is 2 Chinese characters, "(L1)", eight blanks and "0.0 A ".
            ' That makes 20 characters and 22 columns.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "74", "电流(L1)        0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "75", "电流 0.0 A ")
            ' Key 76 passes 3, the number every Load icon uses except energy. Its text is one
            ' blank shorter than the max-current icon at key 72.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "76", " 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "77", " 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PkW", "负载三相有功功率")
            ' "有功    0    0    0kW " is 2 Chinese characters, then three whole numbers each
            ' right-aligned in a five-character field, then "kW ". That makes 20 characters and 22
            ' columns.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "78", "有功    0    0    0kW ")
            ' "   0    0    0kW " is 17 characters. The same string serves as both the Icon text
            ' and the Value text of the three-phase power reading.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "79", "   0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "80", "   0    0    0kW ")
            ' From LoadTotalkW onward the Load runs start at 90 and go up in fours: 94, 98, 102
            ' and 106. Energy follows at 110 with only three keys, 110 to 112.
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkW", "负载总有功功率")
            ' Total active power shows both kW and a percentage on the full row. Its HalfRow_Value
            ' "0.0kW  0% " also carries both.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "90", "功率 0.0kW         0% ")
            ' "功率 0.0kW " is 2 Chinese characters, a blank, "0.0kW" and a trailing blank. That
            ' makes 9 characters and the 11-column half width.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "91", "功率 0.0kW ")
            ' The icon text "  0.0kW " is 8 characters and carries only the kW figure. The
            ' percentage appears only in the FullRow_Str and HalfRow_Value texts of this reading.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "92", "  0.0kW ")
            ' "0.0kW  0% " is 10 characters with no leading blank. Among readings that have a
            ' half-row icon, this is the only HalfRow_Value whose text differs from its icon text.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "93", "0.0kW  0% ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkvar", "负载总无功功率")
            ' "功率           0.0kvar" is 2 Chinese characters, eleven blanks and "0.0kvar", 20
            ' characters and 22 columns. The four-letter unit takes the column that other rows
            ' leave as a trailing blank.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "94", "功率           0.0kvar")
            ' The half-row labels "Q" and "PS" for kvar and kVA are the same in all three
            ' branches. "Q   0.0kvar" is exactly 11 characters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "95", "Q   0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "96", " 0.0kvar")
            ' " 0.0kvar" is 8 characters, the same width as " 0.0kVA " at key 100 and "  0.0kW "
            ' at key 92. The three Load power icons therefore share one width.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "97", " 0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkVA", "负载总视在功率")
            ' The kVA row starts with the same label "功率" as the kW, kvar and percentage rows. The
            ' unit, the key and the header label are what tell them apart.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "98", "功率           0.0kVA ")
            ' "PS  0.0kVA " is "PS", two blanks, "0.0kVA" and a trailing blank. That makes 11
            ' plain characters with no double-width letters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "99", "PS  0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "100", " 0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "101", " 0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAveragePF", "负载平均功率因数")
            ' Power factor has no icon, so 104 is skipped and the HalfRow_Value keeps the fourth
            ' place of its run, 105.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "102", "PF            0.00    ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "103", "PF  0.00   ")
            ' "    0.00   " is 11 characters, the full half-row width. The other half-row values
            ' in the Load group run from 6 to 10 characters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "105", "    0.00   ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadPCT", "负载百分比")
            ' "功率             100% " is 2 Chinese characters, thirteen blanks and "100% ". That
            ' makes 20 characters and 22 columns.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "106", "功率             100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "107", "功率  100% ")
            ' " 100% " is 6 characters, the shortest icon text in the Load group. The value on the
            ' next line is the same string.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "108", " 100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "109", " 100% ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadkWh", "累计电能")
            ' "累计电能       0.0kWh " has 4 Chinese characters, so it needs only 18 characters for 22
            ' columns: 8 columns of label, seven blanks and "0.0kWh ".
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "110", "累计电能       0.0kWh ")
            ' The energy icon passes 4, not the 3 used by the other Load icons.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 4, UserPageEnum_NodeType.FullRow_Icon, "111", "           0.0kWh ")
            ' "           0.0kWh " is eleven blanks and "0.0kWh ", 18 characters, the same string
            ' as the energy icon text.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "112", "           0.0kWh ")

            ' In the Engine group the icon numbers are 6 for speed, 7 for oil pressure, 8 for both
            ' temperatures, 9 for both levels, 10 for the battery and 11 for run time. The items
            ' whose keys end in ECU have no icon.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Engine", "发动机")
            ' Engine readings without a half-row label still put their icon and value in the third
            ' and fourth places of a four-key run. The runs from 120 to 151 therefore each begin
            ' on a multiple of four: 120, 124, 128 and so on up to 148.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineSpeed", "发动机转速")
            ' Speed has no HalfRow_Str, so 121 is skipped and the icon and value keep 122 and 123.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "120", "发动机转速    1500RPM ")
            ' "1500RPM " has no leading blank and is 8 characters. Among the Engine icon texts, it
            ' is the only one that starts with a digit.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 6, UserPageEnum_NodeType.HalfRow_Icon, "122", "1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "123", "1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilPressure", "机油压力")
            ' "机油压力       500kPa " is 4 Chinese characters, seven blanks and "500kPa ". That makes
            ' 18 characters and 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "124", "机油压力       500kPa ")
            ' Oil pressure has two FullRow_Str items. The second, 125, sits in the place the
            ' four-key run gives to HalfRow_Str, and the icon and value stay at 126 and 127.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "125", "  72.5PSI    5.0Bar ")
            ' The oil pressure icon passes 7, and its text " 500kPa " carries only the kPa figure.
            ' The PSI and bar figures appear only in the second full row at key 125.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 7, UserPageEnum_NodeType.HalfRow_Icon, "126", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "127", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "WaterTemperature", "冷却液温度")
            ' "冷却液温度       40℃ " is 16 characters. The 5 Chinese characters and the ℃ sign each
            ' count as two, which gives 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "128", "冷却液温度       40℃ ")
            ' Coolant temperature and oil temperature icons share 8.
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "130", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "131", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilTemperature", "机油温度")
            ' "机油温度         40℃ " is 17 characters, with 4 Chinese characters and ℃ counted
            ' double, giving 22 columns. The ECU oil temperature row at key 158 uses this exact
            ' string.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "132", "机油温度         40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "134", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "135", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelLevel", "燃油位")
            ' "燃油位            80% " has 3 Chinese characters, twelve blanks and "80% ". That makes
            ' 19 characters and 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "136", "燃油位            80% ")
            ' Fuel level and coolant level icons share 9.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "138", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "139", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevel", "冷却液位")
            ' "冷却液位          80% " is 4 Chinese characters, ten blanks and "80% ". That makes 18
            ' characters and 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "140", "冷却液位          80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "142", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "143", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "PlantBattery", "电池电压")
            ' "电池            27.6V " is 2 Chinese characters, twelve blanks and "27.6V ". That
            ' makes 20 characters and 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "144", "电池            27.6V ")
            ' Battery is the only Engine reading whose run fills all four places, 144 to 147, with
            ' FullRow_Str, HalfRow_Str, HalfRow_Icon and HalfRow_Value in that order.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "145", "电池 27.6V ")
            ' The battery icon passes 10 and is the only Icon item with that value.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 10, UserPageEnum_NodeType.HalfRow_Icon, "146", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "147", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ChargerVoltage", "充电机电压")
            ' "充电机          27.6V " is 3 Chinese characters, ten blanks and "27.6V ". That makes
            ' 19 characters and 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "148", "充电机          27.6V ")
            ' Charger voltage has no icon, so 150 is skipped and the value keeps 151. "充电机27.6V"
            ' has no space and no trailing blank: 3 Chinese characters make 6 columns and "27.6V"
            ' adds 5, exactly 11.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "149", "充电机27.6V")
            ' The half-row value text " 27.6V " is the same as the battery value at key 147, so
            ' the charger and battery value items show the same sample text.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "151", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunCount", "累计开机次数")
            ' Start count has only a FullRow_Str, key 152. Keys 153 and 154 are not used, and run
            ' time starts its own run at 155.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunCount").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "152", "累计开机次数      100 ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunTime", "累计运行时间")
            ' Run time has a text and an icon (155 and 156) but no FullRow_Value, so 157 is not
            ' used. Its icon passes 11.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "155", "累计运行    100:40:03 ")
            ' Run time is the only Engine reading with a FullRow_Icon; every other Engine icon is
            ' a HalfRow_Icon. Its text, seven blanks and "100:40:03 ", is 17 characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 11, UserPageEnum_NodeType.FullRow_Icon, "156", "       100:40:03 ")
            ' Each item whose key ends in ECU has a FullRow_Str at the start of a four-key run and
            ' a HalfRow_Value at its end. Their keys go up in fours (158, 162, up to 194), with
            ' each value at the start plus 3 (161, 165, up to 197). They pass 0 as the second
            ' argument because none has an Icon item.
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "JOilTempECU", "机油温度(ECU)")
            ' This row repeats the OilTemperature row at key 132 character for character. Only the
            ' header label ending in "(ECU)" and the key 158 separate the two in the tree.
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "158", "机油温度         40℃ ")
            ' " 40℃ " is the same text the non-ECU temperature readings use for their icon and
            ' value items.
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "161", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilTempECU", "燃油温度(ECU)")
            ' "燃油温度         40℃ " has the same layout as the oil temperature row: 4 Chinese
            ' characters, nine blanks and "40℃ ".
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "162", "燃油温度         40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "165", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilPressureECU", "燃油压力(ECU)")
            ' "燃油压力       500kPa " has the same 18-character layout as the oil pressure row at key
            ' 124, with a different label.
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "166", "燃油压力       500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "169", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "InletTempECU", "进气口温度(ECU)")
            ' "进气口温度       40℃ " is 16 characters. The 5 Chinese characters and ℃ are six
            ' double-width characters, which gives 22 columns, the same as the coolant temperature
            ' row.
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "170", "进气口温度       40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "173", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ExhaustTempECU", "排气口温度(ECU)")
            ' The exhaust row copies the inlet row's layout exactly and changes only the first two
            ' characters of the label. Its value key 177 keeps the step of four.
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "174", "排气口温度       40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "177", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TurboPressureECU", "涡轮压力(ECU)")
            ' Keys 178 to 181 follow the pressure pattern of the other ECU pressure rows: a
            ' four-character label, seven blanks and "500kPa ".
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "178", "涡轮压力       500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "181", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantPressureECU", "冷却液压力(ECU)")
            ' "冷却液压力     500kPa " has a five-character label, so it keeps only five blanks. That
            ' gives 5 + 5 + 7 = 17 characters and 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "182", "冷却液压力     500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "185", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevelECU", "冷却液位(ECU)")
            ' The ECU coolant level row uses the same text as the CoolantLevel row at key 140. As
            ' with oil temperature, only the header and key tell them apart.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "186", "冷却液位          80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "189", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelConsumptionECU", "燃油消耗(ECU)")
            ' "燃油消耗        10L/h " is 4 Chinese characters, eight blanks and "10L/h ". That makes
            ' 18 characters and 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "190", "燃油消耗        10L/h ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "193", " 10L/h ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TotalFuelConsumptionECU", "累计燃油消耗(ECU)")
            ' "累计燃油消耗    1000L " is 6 Chinese characters, four blanks and "1000L ". That makes 16
            ' characters and 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "194", "累计燃油消耗    1000L ")
            ' Key 197 is the highest key under Engine. No key between 198 and 205 is used before
            ' the maintenance date run at 206.
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "197", " 1000L ")
            ' Maintenance is added last, yet its time keys 117 to 119 fall between DateTime's 116
            ' and Engine's 120. Its date keys 206 to 208 are the highest reading keys, so tree
            ' order is insertion order, not key order.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Maintenance", "维护")
            ' The MaintenanceTime header is added before the three lines that look it up through
            ' Maintenance. MaintenanceDate follows the same order further down.
            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceTime", "维护时间")
            ' "维护时间       200:00 " is 4 Chinese characters, seven blanks and "200:00 ". That makes
            ' 18 characters and 22 columns.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "117", "维护时间       200:00 ")
            ' The maintenance time icon passes 5, and the maintenance date icon below passes 12.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 5, UserPageEnum_NodeType.FullRow_Icon, "118", "         200:00 ")
            ' "         200:00 " is nine blanks and "200:00 ", 16 characters. The maintenance time
            ' icon uses the same string.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "119", "         200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceDate", "维护日期")
            ' The date reading has the same three-item shape as maintenance time, FullRow_Str,
            ' FullRow_Icon and FullRow_Value, on consecutive keys.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "206", "维护日期   2017-03-16 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 12, UserPageEnum_NodeType.FullRow_Icon, "207", "       2017-03-16 ")
            ' The Simplified branch ends with key 208. The Traditional test that follows runs only
            ' when the language is not Simplified Chinese.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "208", "       2017-03-16 ")

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.Chinese_Tradition Then
            ' The Traditional Chinese branch adds the same keys, node types, second arguments and
            ' order as the Simplified branch; only the texts differ. The same column counting
            ' holds: "發電(L-N)220 220 220V " is 20 characters, 2 of them Chinese, giving 22.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.StatusRow, "1", "狀態行")
            ' The alarm and user pages keep keys 255 and 254 in this branch too, so the key of a
            ' page item does not depend on the language.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_Alarm, "255", "報警頁")
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_UserPage, "254", "用戶信息頁")

            ' DateTime keeps key 116. Its single FullRow_Value has the same sample text as in the
            ' other two branches, so only the header label changes with the language.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "DateTime", "日期時間")
            AddNode(TreeView1.Nodes("DateTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "116", "2016-09-27 2 14:46:53 ")

            ' Group keys stay in English in every branch, and only the last argument is
            ' translated. Translating a key here would make the chained lookups on the following
            ' lines return Nothing.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen", "發電")
            ' The reading header keys under Gen are the same English strings as in the Simplified
            ' branch. Only the translated header labels differ.
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PPVolt", "發電三相相電壓")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "2", "發電(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "3", "(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "4", "     220 220 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen2P3LVolt", "發電二相三綫電壓")
            ' "發電     110 110 220V " has the same shape as its Simplified form: 2 Chinese
            ' characters, five blanks and 13 characters of figures, giving 20 characters and 22
            ' columns.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "5", "發電     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "6", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "7", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PLVolt", "發電三相綫電壓")
            ' "發電(L-L)380 380 380V " is 20 characters and 22 columns, like every generator
            ' three-phase row.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "8", "發電(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "9", "(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "10", "     380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAPVolt", "發電A相電壓")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "11", "發電(L1-N)       220V ")
            ' "發電  220V " is 9 characters, 2 of them Chinese, giving the 11-column half width.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "12", "發電  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "13", "  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "14", "  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAveragePVolt", "發電平均相電壓")
            ' "發電(LN AVG)     220V " is 2 Chinese characters, "(LN AVG)", five blanks and "220V ".
            ' That makes 20 characters and 22 columns.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "15", "發電(LN AVG)     220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "16", "發電  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "17", "   220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "18", "   220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAverageLVolt", "發電平均綫電壓")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "19", "發電(LL AVG)     380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "20", "發電  380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "21", "   380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "22", "   380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenFrequency", "發電頻率")
            ' "發電頻率:  50.0Hz     " is 18 characters with 4 Chinese characters, giving 22 columns,
            ' the same count as the Simplified frequency row.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "23", "發電頻率:  50.0Hz     ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "25", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "26", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenPhase", "發電相序")
            ' "相序     0°120°240°" is 17 characters, and the Chinese characters and degree signs
            ' each add one column, giving 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "27", "相序     0°120°240°")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "28", "   0°120°240°")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "29", "   0°120°240°")

            ' Mains keys run 33 to 60 with icon number 2, the generator keys plus 31, as in the
            ' Simplified branch.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains", "市電")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PPVolt", "市電三相相電壓")
            ' "市電(L-N)220 220 220V " is 20 characters and 22 columns. Its icon and value texts are
            ' the same strings as in the other branches.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "33", "市電(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "34", "(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "35", "     220 220 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains2P3LVolt", "市電二相三綫電壓")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "36", "市電     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "37", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "38", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PLVolt", "市電三相綫電壓")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "39", "市電(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "40", "(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "41", "     380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAPVolt", "市電A相電壓")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "42", "市電(L1-N)       220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "43", "市電  220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "44", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "45", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAveragePVolt", "市電平均相電壓")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "46", "市電(LN AVG)     220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "47", "市電  220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "48", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "49", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAverageLVolt", "市電平均綫電壓")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "50", "市電(LL AVG)     380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "51", "市電  380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "52", "   380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "53", "   380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsFrequency", "市電頻率")
            ' "市電頻率:  50.0Hz     " is 18 characters and 22 columns. Key 55 stays unused here as
            ' well.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "54", "市電頻率:  50.0Hz     ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "56", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "57", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsPhase", "市電相序")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "58", "相序     0°120°240°")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "59", "   0°120°240°")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "60", "   0°120°240°")


            ' Load keys run 64 to 80 and 90 to 112, with icon number 3 and 4 for energy, as in the
            ' Simplified branch.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load", "負載")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PCurrent", "負載三相電流")
            ' "電流  0.0  0.0  0.0 A " is 20 characters and 22 columns. As in the Simplified branch,
            ' key 67 carries the identical string.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "64", "電流  0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "65", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "66", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load2PCurrent", "負載二相三綫電流")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "67", "電流  0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "68", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "69", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadMaxCurrent", "負載最大電流")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "70", "電流(MAX)       0.0 A ")
            ' "電流 0.0 A " is 9 characters, 2 of them Chinese, giving 11.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "71", "電流 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "72", "  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "73", "  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAPCurrent", "負載A相電流")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "74", "電流(L1)        0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "75", "電流 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "76", " 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "77", " 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PkW", "負載三相有功功率")
            ' "有功    0    0    0kW " keeps the three five-character number fields. Only the
            ' two-character label is written in Traditional script.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "78", "有功    0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "79", "   0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "80", "   0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkW", "負載總有功功率")
            ' "功率 0.0kW         0% " is 2 Chinese characters, a blank, "0.0kW", nine blanks and
            ' "0% ". That makes 20 characters and 22 columns.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "90", "功率 0.0kW         0% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "91", "功率 0.0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "92", "  0.0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "93", "0.0kW  0% ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkvar", "負載總無功功率")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "94", "功率           0.0kvar")
            ' "Q   0.0kvar" is the same half-row label as in the other branches, and it is exactly
            ' 11 plain characters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "95", "Q   0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "96", " 0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "97", " 0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkVA", "負載總視在功率")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "98", "功率           0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "99", "PS  0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "100", " 0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "101", " 0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAveragePF", "負載平均功率因數")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "102", "PF            0.00    ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "103", "PF  0.00   ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "105", "    0.00   ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadPCT", "負載百分比")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "106", "功率             100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "107", "功率  100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "108", " 100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "109", " 100% ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadkWh", "累計電能")
            ' "累計電能       0.0kWh " is 4 Chinese characters, seven blanks and "0.0kWh ". That makes
            ' 18 characters and 22 columns, with icon number 4.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "110", "累計電能       0.0kWh ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 4, UserPageEnum_NodeType.FullRow_Icon, "111", "           0.0kWh ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "112", "           0.0kWh ")

            ' Engine keys, icon numbers and ECU items match the Simplified branch one for one.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Engine", "發動機")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineSpeed", "發動機轉速")
            ' "發動機轉速    1500RPM " keeps the Simplified layout: 5 Chinese characters, four blanks
            ' and "1500RPM ", 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "120", "發動機轉速    1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 6, UserPageEnum_NodeType.HalfRow_Icon, "122", "1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "123", "1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilPressure", "機油壓力")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "124", "機油壓力       500kPa ")
            ' "  72.5PSI    5.0Bar " is the same string in all three branches. It is 20 plain
            ' characters, two fewer than the other full-row texts.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "125", "  72.5PSI    5.0Bar ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 7, UserPageEnum_NodeType.HalfRow_Icon, "126", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "127", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "WaterTemperature", "冷却液溫度")
            ' "冷却液溫度       40℃ " is 16 characters with 5 Chinese characters and ℃ counted double,
            ' giving 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "128", "冷却液溫度       40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "130", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "131", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilTemperature", "機油溫度")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "132", "機油溫度         40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "134", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "135", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelLevel", "燃油位")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "136", "燃油位            80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "138", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "139", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevel", "冷却液位")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "140", "冷却液位          80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "142", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "143", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "PlantBattery", "電池電壓")
            ' "電池            27.6V " is 20 characters and 22 columns, and keys 144 to 147 again
            ' fill a whole four-key run.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "144", "電池            27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "145", "電池 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 10, UserPageEnum_NodeType.HalfRow_Icon, "146", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "147", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ChargerVoltage", "充電機電壓")
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "148", "充電機          27.6V ")
            ' "充電機27.6V" fills 11 columns with no spaces: 3 Chinese characters make 6, plus 5.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "149", "充電機27.6V")
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "151", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunCount", "累計開機次數")
            ' "累計開機次數      100 " is 6 Chinese characters, six blanks and "100 ". That makes 16
            ' characters and 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunCount").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "152", "累計開機次數      100 ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunTime", "累計運行時間")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "155", "累計運行    100:40:03 ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 11, UserPageEnum_NodeType.FullRow_Icon, "156", "       100:40:03 ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "JOilTempECU", "機油溫度(ECU)")
            ' As in the Simplified branch, this ECU oil temperature row carries the same text as
            ' the OilTemperature row at key 132.
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "158", "機油溫度         40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "161", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilTempECU", "燃油溫度(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "162", "燃油溫度         40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "165", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilPressureECU", "燃油壓力(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "166", "燃油壓力       500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "169", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "InletTempECU", "進氣口溫度(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "170", "進氣口溫度       40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "173", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ExhaustTempECU", "排氣口溫度(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "174", "排氣口溫度       40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "177", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TurboPressureECU", "渦輪壓力(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "178", "渦輪壓力       500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "181", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantPressureECU", "冷却液壓力(ECU)")
            ' "冷却液壓力     500kPa " keeps five blanks after its five-character label, giving 17
            ' characters and 22 columns.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "182", "冷却液壓力     500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "185", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevelECU", "冷却液位(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "186", "冷却液位          80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "189", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelConsumptionECU", "燃油消耗(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "190", "燃油消耗        10L/h ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "193", " 10L/h ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TotalFuelConsumptionECU", "累計燃油消耗(ECU)")
            ' "累計燃油消耗    1000L " is 16 characters and 22 columns. Key 197 on the next line is
            ' again the highest Engine key.
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "194", "累計燃油消耗    1000L ")
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "197", " 1000L ")
            ' Maintenance keeps keys 117 to 119 and 206 to 208 with icon numbers 5 and 12.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Maintenance", "維護")
            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceTime", "維護時間")
            ' "維護時間       200:00 " is 4 Chinese characters, seven blanks and "200:00 ". That makes
            ' 18 characters and 22 columns.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "117", "維護時間       200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 5, UserPageEnum_NodeType.FullRow_Icon, "118", "         200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "119", "         200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceDate", "維護日期")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "206", "維護日期   2017-03-16 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 12, UserPageEnum_NodeType.FullRow_Icon, "207", "       2017-03-16 ")
            ' The Traditional branch also ends with key 208. After it, control skips the English
            ' branch and reaches EndUpdate.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "208", "       2017-03-16 ")
        Else

            ' This branch is reached for any language value other than the two Chinese ones. The
            ' English row texts have no double-width letters, so a full row is 22 plain
            ' characters. For example, "Gens(L-N)220 220 220V " is 9 + 13.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.StatusRow, "1", "Status")
            ' The English branch adds the same page items with keys 1, 255 and 254. Their labels
            ' are not row texts, so no column count applies to them.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_Alarm, "255", "Alarm Page")
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.FullPage_UserPage, "254", "User Information Page")

            ' The DateTime header and its single value item at key 116 repeat the other branches.
            ' Only "Date and Time" is English.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "DateTime", "Date and Time")
            AddNode(TreeView1.Nodes("DateTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "116", "2016-09-27 2 14:46:53 ")

            ' The group header label here is "Generator", while the rows under it use "Gens".
            ' Changing one does not change the other.
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen", "Generator")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PPVolt", "Gens 3P Phase Voltage")
            ' The row texts use the short forms "Gens" and "Main", while the header labels spell
            ' out the group. "Gens(L-N)220 220 220V " already fills all 22 columns.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "2", "Gens(L-N)220 220 220V ")
            ' Every Icon and Value text in the English branch is the same string as in the two
            ' Chinese branches. Only the Str texts and header labels are translated.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "3", "(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "4", "     220 220 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen2P3LVolt", "Gens 2P3W Voltage")
            ' "Gens     110 110 220V " is 4 letters, five blanks and 13 characters of figures,
            ' exactly 22 characters.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "5", "Gens     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "6", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "7", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Gen3PLVolt", "Gens 3P Line Voltage")
            ' "Gens(L-L)380 380 380V " is "Gens", "(L-L)" and 13 characters of figures, exactly 22
            ' characters.
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "8", "Gens(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "9", "(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("Gen3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "10", "     380 380 380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAPVolt", "Gens A Phase Voltage")
            ' "Gens(L1-N)       220V " is "Gens", "(L1-N)", seven blanks and "220V ", exactly 22
            ' characters.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "11", "Gens(L1-N)       220V ")
            ' "Gens  220V " is 11 characters, the half-row width.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "12", "Gens  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "13", "  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "14", "  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAveragePVolt", "Gens Avg Phase Voltage")
            ' "Gens(LN AVG)     220V " is 4 + 8 + 5 + 5, exactly 22 characters, the same layout as
            ' the Chinese rows with "Gens" in place of two double-width characters.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "15", "Gens(LN AVG)     220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "16", "Gens  220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "17", "   220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "18", "   220V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenAverageLVolt", "Gens Avg Line Voltage")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "19", "Gens(LL AVG)     380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "20", "Gens  380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "21", "   380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "22", "   380V ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenFrequency", "Generator Frequency")
            ' "GensFreq:  50.0Hz     " reaches 22 characters with five trailing blanks.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "23", "GensFreq:  50.0Hz     ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 1, UserPageEnum_NodeType.HalfRow_Icon, "25", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "26", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Gen").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "GenPhase", "Generator Phase")
            ' "Phase    0°120°240°" is 19 characters, and the 3 degree signs add one column each,
            ' giving 22.
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "27", "Phase    0°120°240°")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 1, UserPageEnum_NodeType.FullRow_Icon, "28", "   0°120°240°")
            AddNode(TreeView1.Nodes("Gen").Nodes("GenPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "29", "   0°120°240°")

            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains", "Mains")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PPVolt", "Mains 3P Phase Voltage")
            ' The Mains rows use "Main", also four letters. "Main(L-N)220 220 220V " is therefore
            ' 22 characters, the same as the "Gens" row at key 2.
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "33", "Main(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "34", "(L-N)220 220 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "35", "     220 220 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains2P3LVolt", "Mains 2P3W Voltage")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "36", "Main     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "37", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains2P3LVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "38", "     110 110 220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Mains3PLVolt", "Mains 3P Line Voltage")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "39", "Main(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "40", "(L-L)380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("Mains3PLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "41", "     380 380 380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAPVolt", "Mains A Phase Voltage")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "42", "Main(L1-N)       220V ")
            ' "Main  220V " is 11 characters, the same half-row width as "Gens  220V ".
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "43", "Main  220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "44", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAPVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "45", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAveragePVolt", "Mains Avg Phase Voltage")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "46", "Main(LN AVG)     220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "47", "Main  220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "48", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAveragePVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "49", "   220V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsAverageLVolt", "Mains Avg Line Voltage")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "50", "Main(LL AVG)     380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "51", "Main  380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "52", "   380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsAverageLVolt").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "53", "   380V ")
            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsFrequency", "Mains Frequency")
            ' "MainFreq:  50.0Hz     " is 9 + 2 + 6 + 5 = 22 characters, mirroring the generator
            ' frequency row.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "54", "MainFreq:  50.0Hz     ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 2, UserPageEnum_NodeType.HalfRow_Icon, "56", " 50.0Hz ")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsFrequency").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "57", " 50.0Hz ")

            AddNode(TreeView1.Nodes("Mains").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MainsPhase", "Mains Phase")
            ' The English phase rows for Gen and Mains share the text "Phase    0°120°240°", so,
            ' as in Chinese, only the group header tells them apart.
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "58", "Phase    0°120°240°")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 2, UserPageEnum_NodeType.FullRow_Icon, "59", "   0°120°240°")
            AddNode(TreeView1.Nodes("Mains").Nodes("MainsPhase").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "60", "   0°120°240°")

            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load", "Load")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PCurrent", "Load 3P Current")
            ' "Amp   0.0  0.0  0.0 A " is 22 characters.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "64", "Amp   0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "65", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "66", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load2PCurrent", "Load 2P3W Current")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "67", "Amp   0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "68", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load2PCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "69", " 0.0  0.0  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadMaxCurrent", "Load Max Current")
            ' "Amp(MAX)        0.0 A " is "Amp", "(MAX)", eight blanks and "0.0 A ", exactly 22
            ' characters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "70", "Amp(MAX)        0.0 A ")
            ' "Amp  0.0 A " is 3 + 2 + 6 = 11 characters, the half-row width, and the A-phase
            ' half-row label at key 75 uses the same string.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "71", "Amp  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "72", "  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadMaxCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "73", "  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAPCurrent", "Load A Phase Current")
            ' "Amp(L1)         0.0 A " is "Amp", "(L1)", nine blanks and "0.0 A ", exactly 22
            ' characters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "74", "Amp(L1)         0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "75", "Amp  0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "76", " 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAPCurrent").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "77", " 0.0 A ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Load3PkW", "Load 3P kW")
            ' "Power   0    0    0kW " is 5 letters, then the figures "   0", "    0" and "    0kW
            ' ", exactly 22 characters.
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "78", "Power   0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 3, UserPageEnum_NodeType.FullRow_Icon, "79", "   0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("Load3PkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "80", "   0    0    0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkW", "Load Total kW")
            ' "Power 0.0kW        0% " is 5 + 1 + 5 + 8 + 3, exactly 22 characters, one blank
            ' fewer in the gap than the Chinese form because "Power" is one column wider than
            ' "功率".
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "90", "Power 0.0kW        0% ")
            ' "Power 0.0kW" has no trailing blank because it is already 11 characters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "91", "Power 0.0kW")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "92", "  0.0kW ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkW").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "93", "0.0kW  0% ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkvar", "Load Total kvar")
            ' "Power          0.0kvar" is "Power", ten blanks and "0.0kvar", exactly 22 characters
            ' with no trailing blank.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "94", "Power          0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "95", "Q   0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "96", " 0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkvar").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "97", " 0.0kvar")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadTotalkVA", "Load Total KVA")
            ' "Power          0.0kVA " is "Power", ten blanks and "0.0kVA ", exactly 22
            ' characters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "98", "Power          0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "99", "PS  0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "100", " 0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadTotalkVA").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "101", " 0.0kVA ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadAveragePF", "Load Avg Power Factor")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "102", "PF            0.00    ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "103", "PF  0.00   ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadAveragePF").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "105", "    0.00   ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadPCT", "Load Percentage")
            ' "Power            100% " is "Power", twelve blanks and "100% ", exactly 22
            ' characters.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "106", "Power            100% ")
            ' "Power 100% " is 5 + 1 + 5 = 11 characters, the half-row width.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "107", "Power 100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 3, UserPageEnum_NodeType.HalfRow_Icon, "108", " 100% ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadPCT").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "109", " 100% ")
            AddNode(TreeView1.Nodes("Load").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "LoadkWh", "Total Energy")
            ' "Energy         0.0kWh " is "Energy", nine blanks and "0.0kWh ", exactly 22
            ' characters, and the energy icon again passes 4.
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "110", "Energy         0.0kWh ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 4, UserPageEnum_NodeType.FullRow_Icon, "111", "           0.0kWh ")
            AddNode(TreeView1.Nodes("Load").Nodes("LoadkWh").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "112", "           0.0kWh ")


            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Engine", "Engine")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineSpeed", "Speed")
            ' "Speed         1500RPM " is "Speed", nine blanks and "1500RPM ", exactly 22
            ' characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "120", "Speed         1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 6, UserPageEnum_NodeType.HalfRow_Icon, "122", "1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineSpeed").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "123", "1500RPM ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilPressure", "Oil pressure")
            ' "Oil pressure   500kPa " is 12 + 3 + 7 = 22 characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "124", "Oil pressure   500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "125", "  72.5PSI    5.0Bar ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 7, UserPageEnum_NodeType.HalfRow_Icon, "126", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilPressure").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "127", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "WaterTemperature", "Coolant Temperature")
            ' "Coolant Temp     40℃ " is 21 characters, and ℃ adds one column, giving 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "128", "Coolant Temp     40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "130", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("WaterTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "131", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "OilTemperature", "Oil Temperature")
            ' "Oil Temp         40℃ " is 21 characters, and ℃ adds one column, giving 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "132", "Oil Temp         40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 8, UserPageEnum_NodeType.HalfRow_Icon, "134", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("OilTemperature").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "135", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelLevel", "Fuel level")
            ' "Fuel level        80% " is 10 + 8 + 4 = 22 characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "136", "Fuel level        80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "138", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "139", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevel", "Coolant Level")
            ' "Coolant Level     80% " is 13 + 5 + 4 = 22 characters, and the ECU coolant level
            ' row at key 186 uses the same string.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "140", "Coolant Level     80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 9, UserPageEnum_NodeType.HalfRow_Icon, "142", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevel").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "143", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "PlantBattery", "Plant Battery")
            ' "BAT             27.6V " is 3 + 13 + 6 = 22 characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "144", "BAT             27.6V ")
            ' "BAT  27.6V " is 3 + 2 + 6 = 11 characters, the half-row width.
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "145", "BAT  27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 10, UserPageEnum_NodeType.HalfRow_Icon, "146", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("PlantBattery").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "147", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ChargerVoltage", "Charger Voltage")
            ' "W/L             27.6V " is 3 + 13 + 6 = 22 characters, the same layout as the
            ' battery row.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "148", "W/L             27.6V ")
            ' "W/L  27.6V " keeps two blanks and a trailing blank to reach 11 characters, where
            ' the Chinese half-row label for this reading has no blanks at all.
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Str, "149", "W/L  27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ChargerVoltage").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "151", " 27.6V ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunCount", "Total Start Times")
            ' "Starts            100 " is 22 characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunCount").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "152", "Starts            100 ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "EngineRunTime", "Total Run Time")
            ' "RunHours    100:40:03 " is 8 + 4 + 10 = 22 characters, and its icon on the next
            ' line passes 11 as in the other branches.
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "155", "RunHours    100:40:03 ")
            AddNode(TreeView1.Nodes("Engine").Nodes("EngineRunTime").Nodes, 11, UserPageEnum_NodeType.FullRow_Icon, "156", "       100:40:03 ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "JOilTempECU", "Oil Temperature(ECU)")
            ' "Oil Temp.        40℃ " is 21 characters plus one column for ℃. Unlike the Chinese
            ' branches, it differs from the non-ECU oil temperature row at key 132 by the full
            ' stop.
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "158", "Oil Temp.        40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("JOilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "161", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilTempECU", "Fuel Temperature(ECU)")
            ' "Fuel Temp.       40℃ " is 10 + 7 + 4 = 21 characters, and ℃ adds one column, giving
            ' 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "162", "Fuel Temp.       40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "165", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ROilPressureECU", "Fuel Pressure(ECU)")
            ' "Fuel Pressure  500kPa " is 13 + 2 + 7 = 22 characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "166", "Fuel Pressure  500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ROilPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "169", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "InletTempECU", "Inlet Temperature(ECU)")
            ' "Inlet Temp.      40℃ " is 11 + 6 + 4 = 21 characters plus one column for ℃, giving
            ' 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "170", "Inlet Temp.      40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("InletTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "173", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "ExhaustTempECU", "Exhaust Temperature(ECU)")
            ' "Exhaust Temp.    40℃ " is 13 + 4 + 4 = 21 characters plus one column for ℃, giving
            ' 22.
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "174", "Exhaust Temp.    40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes("ExhaustTempECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "177", " 40℃ ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TurboPressureECU", "Turbo Pressure(ECU)")
            ' "Turbo Pressure 500kPa " is 14 + 1 + 7 = 22 characters, leaving a single blank
            ' between label and value.
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "178", "Turbo Pressure 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("TurboPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "181", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantPressureECU", "Coolant Pressure(ECU)")
            ' "Coolant Press. 500kPa " is 14 + 1 + 7 = 22 characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "182", "Coolant Press. 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantPressureECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "185", " 500kPa ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "CoolantLevelECU", "Coolant Level(ECU)")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "186", "Coolant Level     80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes("CoolantLevelECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "189", " 80% ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "FuelConsumptionECU", "Fuel Consumption(ECU)")
            ' "Fuel Consum.    10L/h " is 12 + 4 + 6 = 22 characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "190", "Fuel Consum.    10L/h ")
            AddNode(TreeView1.Nodes("Engine").Nodes("FuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "193", " 10L/h ")
            AddNode(TreeView1.Nodes("Engine").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "TotalFuelConsumptionECU", "Total Fuel Consumption(ECU)")
            ' "TotalFuelUsed   1000L " is 13 + 3 + 6 = 22 characters.
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "194", "TotalFuelUsed   1000L ")
            AddNode(TreeView1.Nodes("Engine").Nodes("TotalFuelConsumptionECU").Nodes, 0, UserPageEnum_NodeType.HalfRow_Value, "197", " 1000L ")
            AddNode(TreeView1.Nodes, 0, UserPageEnum_NodeType.NoDragMove, "Maintenance", "Maintenance")
            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceTime", "Maintenance Time")
            ' "Maintenance    200:00 " is 11 + 4 + 7 = 22 characters, and the maintenance time
            ' icon passes 5 as in the other branches.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "117", "Maintenance    200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 5, UserPageEnum_NodeType.FullRow_Icon, "118", "         200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceTime").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "119", "         200:00 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes, 0, UserPageEnum_NodeType.NoDragMove, "MaintenanceDate", "Maintenance Date")
            ' The label and the value run together with no space: the 11-letter label, the
            ' 10-character value and one trailing blank make exactly 22 columns.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Str, "206", "Maintenance2017-03-16 ")
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 12, UserPageEnum_NodeType.FullRow_Icon, "207", "       2017-03-16 ")
            ' Key 208 is the last item added in each of the three branches. After it, the If block
            ' ends and only EndUpdate remains.
            AddNode(TreeView1.Nodes("Maintenance").Nodes("MaintenanceDate").Nodes, 0, UserPageEnum_NodeType.FullRow_Value, "208", "       2017-03-16 ")


        End If

        ' EndUpdate closes the BeginUpdate at the top and lets the tree repaint once with all its
        ' nodes. If any AddNode call above throws, this line is not reached and the TreeView stays
        ' in update mode.
        TreeView1.EndUpdate()

    End Sub


End Class
