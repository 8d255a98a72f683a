Partial Module Initial_Value

    ''' <summary>
    ''' Fills ActionType so that ActionType(n) is the action category of I/O point n. The codes are
    ''' 0 Analog22, 1 Analog12, 2 DI22, 3 DO22 and 4 System. Assigned counts are Analog22 200,
    ''' Analog12 64, DI22 64, DO22 208 and System 64, and the remaining 216 entries are left at the
    ''' default. The routine reads no input and writes each index at most once, so reordering the
    ''' blocks does not change the result, and calling it again rebuilds the same table. The 0 to
    ''' 815 bounds come from the ReDim here, so reads that depend on those bounds need this routine
    ''' to have run first.
    ''' </summary>
    Public Sub HGM_Action_Init()
        ' ReDim without Preserve discards any table from an earlier call and creates 816 fresh
        ' entries, indices 0 through 815 (816 = 51 blocks of 16). Every entry this routine does
        ' not assign keeps the default value of ActionType's element type. For a numeric type that
        ' default is 0, the same code the table uses for Analog22. Any lookup index above 815
        ' raises IndexOutOfRangeException.
        ReDim ActionType(0 To 815)
        ' SubIndex is only the base of the current 16-point block. The real index is SubIndex plus
        ' the literal offset, for example 240 + 5 = 245, a DI22 point. Changing one block's
        ' SubIndex moves all 16 of its entries together.
        Dim SubIndex As Integer


        ' Indices 0 through 175 (11 blocks, 176 points) are Analog22.
        SubIndex = 0
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        ' Each SubIndex up to 528 is the previous one plus 16, so every block starts on a multiple
        ' of 16, and block k covers 16k through 16k + 15.
        SubIndex = 16
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        SubIndex = 32
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        SubIndex = 48
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        SubIndex = 64
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        SubIndex = 80
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        SubIndex = 96
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        SubIndex = 112
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        SubIndex = 128
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        SubIndex = 144
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        SubIndex = 160
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        ' Indices 176 through 239 (4 blocks, 64 points) are Analog12, the only entries with code
        ' 1.
        SubIndex = 176
        ActionType(SubIndex + 0) = 1 'Analog12
        ActionType(SubIndex + 1) = 1 'Analog12
        ActionType(SubIndex + 2) = 1 'Analog12
        ActionType(SubIndex + 3) = 1 'Analog12
        ActionType(SubIndex + 4) = 1 'Analog12
        ActionType(SubIndex + 5) = 1 'Analog12
        ActionType(SubIndex + 6) = 1 'Analog12
        ActionType(SubIndex + 7) = 1 'Analog12
        ActionType(SubIndex + 8) = 1 'Analog12
        ActionType(SubIndex + 9) = 1 'Analog12
        ActionType(SubIndex + 10) = 1 'Analog12
        ActionType(SubIndex + 11) = 1 'Analog12
        ActionType(SubIndex + 12) = 1 'Analog12
        ActionType(SubIndex + 13) = 1 'Analog12
        ActionType(SubIndex + 14) = 1 'Analog12
        ActionType(SubIndex + 15) = 1 'Analog12

        SubIndex = 192
        ActionType(SubIndex + 0) = 1 'Analog12
        ActionType(SubIndex + 1) = 1 'Analog12
        ActionType(SubIndex + 2) = 1 'Analog12
        ActionType(SubIndex + 3) = 1 'Analog12
        ActionType(SubIndex + 4) = 1 'Analog12
        ActionType(SubIndex + 5) = 1 'Analog12
        ActionType(SubIndex + 6) = 1 'Analog12
        ActionType(SubIndex + 7) = 1 'Analog12
        ActionType(SubIndex + 8) = 1 'Analog12
        ActionType(SubIndex + 9) = 1 'Analog12
        ActionType(SubIndex + 10) = 1 'Analog12
        ActionType(SubIndex + 11) = 1 'Analog12
        ActionType(SubIndex + 12) = 1 'Analog12
        ActionType(SubIndex + 13) = 1 'Analog12
        ActionType(SubIndex + 14) = 1 'Analog12
        ActionType(SubIndex + 15) = 1 'Analog12

        SubIndex = 208
        ActionType(SubIndex + 0) = 1 'Analog12
        ActionType(SubIndex + 1) = 1 'Analog12
        ActionType(SubIndex + 2) = 1 'Analog12
        ActionType(SubIndex + 3) = 1 'Analog12
        ActionType(SubIndex + 4) = 1 'Analog12
        ActionType(SubIndex + 5) = 1 'Analog12
        ActionType(SubIndex + 6) = 1 'Analog12
        ActionType(SubIndex + 7) = 1 'Analog12
        ActionType(SubIndex + 8) = 1 'Analog12
        ActionType(SubIndex + 9) = 1 'Analog12
        ActionType(SubIndex + 10) = 1 'Analog12
        ActionType(SubIndex + 11) = 1 'Analog12
        ActionType(SubIndex + 12) = 1 'Analog12
        ActionType(SubIndex + 13) = 1 'Analog12
        ActionType(SubIndex + 14) = 1 'Analog12
        ActionType(SubIndex + 15) = 1 'Analog12

        SubIndex = 224
        ActionType(SubIndex + 0) = 1 'Analog12
        ActionType(SubIndex + 1) = 1 'Analog12
        ActionType(SubIndex + 2) = 1 'Analog12
        ActionType(SubIndex + 3) = 1 'Analog12
        ActionType(SubIndex + 4) = 1 'Analog12
        ActionType(SubIndex + 5) = 1 'Analog12
        ActionType(SubIndex + 6) = 1 'Analog12
        ActionType(SubIndex + 7) = 1 'Analog12
        ActionType(SubIndex + 8) = 1 'Analog12
        ActionType(SubIndex + 9) = 1 'Analog12
        ActionType(SubIndex + 10) = 1 'Analog12
        ActionType(SubIndex + 11) = 1 'Analog12
        ActionType(SubIndex + 12) = 1 'Analog12
        ActionType(SubIndex + 13) = 1 'Analog12
        ActionType(SubIndex + 14) = 1 'Analog12
        ActionType(SubIndex + 15) = 1 'Analog12

        ' Indices 240 through 303 (4 blocks, 64 points) are DI22, the only entries with code 2.
        SubIndex = 240
        ActionType(SubIndex + 0) = 2 'DI22
        ActionType(SubIndex + 1) = 2 'DI22
        ActionType(SubIndex + 2) = 2 'DI22
        ActionType(SubIndex + 3) = 2 'DI22
        ActionType(SubIndex + 4) = 2 'DI22
        ActionType(SubIndex + 5) = 2 'DI22
        ActionType(SubIndex + 6) = 2 'DI22
        ActionType(SubIndex + 7) = 2 'DI22
        ActionType(SubIndex + 8) = 2 'DI22
        ActionType(SubIndex + 9) = 2 'DI22
        ActionType(SubIndex + 10) = 2 'DI22
        ActionType(SubIndex + 11) = 2 'DI22
        ActionType(SubIndex + 12) = 2 'DI22
        ActionType(SubIndex + 13) = 2 'DI22
        ActionType(SubIndex + 14) = 2 'DI22
        ActionType(SubIndex + 15) = 2 'DI22

        SubIndex = 256
        ActionType(SubIndex + 0) = 2 'DI22
        ActionType(SubIndex + 1) = 2 'DI22
        ActionType(SubIndex + 2) = 2 'DI22
        ActionType(SubIndex + 3) = 2 'DI22
        ActionType(SubIndex + 4) = 2 'DI22
        ActionType(SubIndex + 5) = 2 'DI22
        ActionType(SubIndex + 6) = 2 'DI22
        ActionType(SubIndex + 7) = 2 'DI22
        ActionType(SubIndex + 8) = 2 'DI22
        ActionType(SubIndex + 9) = 2 'DI22
        ActionType(SubIndex + 10) = 2 'DI22
        ActionType(SubIndex + 11) = 2 'DI22
        ActionType(SubIndex + 12) = 2 'DI22
        ActionType(SubIndex + 13) = 2 'DI22
        ActionType(SubIndex + 14) = 2 'DI22
        ActionType(SubIndex + 15) = 2 'DI22

        SubIndex = 272
        ActionType(SubIndex + 0) = 2 'DI22
        ActionType(SubIndex + 1) = 2 'DI22
        ActionType(SubIndex + 2) = 2 'DI22
        ActionType(SubIndex + 3) = 2 'DI22
        ActionType(SubIndex + 4) = 2 'DI22
        ActionType(SubIndex + 5) = 2 'DI22
        ActionType(SubIndex + 6) = 2 'DI22
        ActionType(SubIndex + 7) = 2 'DI22
        ActionType(SubIndex + 8) = 2 'DI22
        ActionType(SubIndex + 9) = 2 'DI22
        ActionType(SubIndex + 10) = 2 'DI22
        ActionType(SubIndex + 11) = 2 'DI22
        ActionType(SubIndex + 12) = 2 'DI22
        ActionType(SubIndex + 13) = 2 'DI22
        ActionType(SubIndex + 14) = 2 'DI22
        ActionType(SubIndex + 15) = 2 'DI22

        SubIndex = 288
        ActionType(SubIndex + 0) = 2 'DI22
        ActionType(SubIndex + 1) = 2 'DI22
        ActionType(SubIndex + 2) = 2 'DI22
        ActionType(SubIndex + 3) = 2 'DI22
        ActionType(SubIndex + 4) = 2 'DI22
        ActionType(SubIndex + 5) = 2 'DI22
        ActionType(SubIndex + 6) = 2 'DI22
        ActionType(SubIndex + 7) = 2 'DI22
        ActionType(SubIndex + 8) = 2 'DI22
        ActionType(SubIndex + 9) = 2 'DI22
        ActionType(SubIndex + 10) = 2 'DI22
        ActionType(SubIndex + 11) = 2 'DI22
        ActionType(SubIndex + 12) = 2 'DI22
        ActionType(SubIndex + 13) = 2 'DI22
        ActionType(SubIndex + 14) = 2 'DI22
        ActionType(SubIndex + 15) = 2 'DI22

        ' Indices 304 through 479 (11 blocks, 176 points) are DO22. Code 3 appears again at 752
        ' through 783, so DO22 points do not form one contiguous range.
        SubIndex = 304
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 320
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 336
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 352
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 368
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 384
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 400
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 416
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 432
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 448
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 464
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        ' Indices 480 through 543 (4 blocks, 64 points) are System, the only entries with code 4.
        SubIndex = 480
        ActionType(SubIndex + 0) = 4 'System
        ActionType(SubIndex + 1) = 4 'System
        ActionType(SubIndex + 2) = 4 'System
        ActionType(SubIndex + 3) = 4 'System
        ActionType(SubIndex + 4) = 4 'System
        ActionType(SubIndex + 5) = 4 'System
        ActionType(SubIndex + 6) = 4 'System
        ActionType(SubIndex + 7) = 4 'System
        ActionType(SubIndex + 8) = 4 'System
        ActionType(SubIndex + 9) = 4 'System
        ActionType(SubIndex + 10) = 4 'System
        ActionType(SubIndex + 11) = 4 'System
        ActionType(SubIndex + 12) = 4 'System
        ActionType(SubIndex + 13) = 4 'System
        ActionType(SubIndex + 14) = 4 'System
        ActionType(SubIndex + 15) = 4 'System

        SubIndex = 496
        ActionType(SubIndex + 0) = 4 'System
        ActionType(SubIndex + 1) = 4 'System
        ActionType(SubIndex + 2) = 4 'System
        ActionType(SubIndex + 3) = 4 'System
        ActionType(SubIndex + 4) = 4 'System
        ActionType(SubIndex + 5) = 4 'System
        ActionType(SubIndex + 6) = 4 'System
        ActionType(SubIndex + 7) = 4 'System
        ActionType(SubIndex + 8) = 4 'System
        ActionType(SubIndex + 9) = 4 'System
        ActionType(SubIndex + 10) = 4 'System
        ActionType(SubIndex + 11) = 4 'System
        ActionType(SubIndex + 12) = 4 'System
        ActionType(SubIndex + 13) = 4 'System
        ActionType(SubIndex + 14) = 4 'System
        ActionType(SubIndex + 15) = 4 'System

        SubIndex = 512
        ActionType(SubIndex + 0) = 4 'System
        ActionType(SubIndex + 1) = 4 'System
        ActionType(SubIndex + 2) = 4 'System
        ActionType(SubIndex + 3) = 4 'System
        ActionType(SubIndex + 4) = 4 'System
        ActionType(SubIndex + 5) = 4 'System
        ActionType(SubIndex + 6) = 4 'System
        ActionType(SubIndex + 7) = 4 'System
        ActionType(SubIndex + 8) = 4 'System
        ActionType(SubIndex + 9) = 4 'System
        ActionType(SubIndex + 10) = 4 'System
        ActionType(SubIndex + 11) = 4 'System
        ActionType(SubIndex + 12) = 4 'System
        ActionType(SubIndex + 13) = 4 'System
        ActionType(SubIndex + 14) = 4 'System
        ActionType(SubIndex + 15) = 4 'System

        SubIndex = 528
        ActionType(SubIndex + 0) = 4 'System
        ActionType(SubIndex + 1) = 4 'System
        ActionType(SubIndex + 2) = 4 'System
        ActionType(SubIndex + 3) = 4 'System
        ActionType(SubIndex + 4) = 4 'System
        ActionType(SubIndex + 5) = 4 'System
        ActionType(SubIndex + 6) = 4 'System
        ActionType(SubIndex + 7) = 4 'System
        ActionType(SubIndex + 8) = 4 'System
        ActionType(SubIndex + 9) = 4 'System
        ActionType(SubIndex + 10) = 4 'System
        ActionType(SubIndex + 11) = 4 'System
        ActionType(SubIndex + 12) = 4 'System
        ActionType(SubIndex + 13) = 4 'System
        ActionType(SubIndex + 14) = 4 'System
        ActionType(SubIndex + 15) = 4 'System

        ' SubIndex jumps here from 528 to 752. Indices 544 through 751 (208 entries, 13 blocks)
        ' get no assignment in this routine and keep the ReDim default. To give any of those
        ' points a category, add a block whose SubIndex is a multiple of 16 in that range.
        SubIndex = 752
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        SubIndex = 768
        ActionType(SubIndex + 0) = 3 'DO22
        ActionType(SubIndex + 1) = 3 'DO22
        ActionType(SubIndex + 2) = 3 'DO22
        ActionType(SubIndex + 3) = 3 'DO22
        ActionType(SubIndex + 4) = 3 'DO22
        ActionType(SubIndex + 5) = 3 'DO22
        ActionType(SubIndex + 6) = 3 'DO22
        ActionType(SubIndex + 7) = 3 'DO22
        ActionType(SubIndex + 8) = 3 'DO22
        ActionType(SubIndex + 9) = 3 'DO22
        ActionType(SubIndex + 10) = 3 'DO22
        ActionType(SubIndex + 11) = 3 'DO22
        ActionType(SubIndex + 12) = 3 'DO22
        ActionType(SubIndex + 13) = 3 'DO22
        ActionType(SubIndex + 14) = 3 'DO22
        ActionType(SubIndex + 15) = 3 'DO22

        ' Indices 784 through 807 (24 points) are Analog22 again, so code 0 is also split across
        ' two ranges. A point's category cannot be inferred from a single index range, so read it
        ' from ActionType(n).
        SubIndex = 784
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22
        ActionType(SubIndex + 8) = 0 'Analog22
        ActionType(SubIndex + 9) = 0 'Analog22
        ActionType(SubIndex + 10) = 0 'Analog22
        ActionType(SubIndex + 11) = 0 'Analog22
        ActionType(SubIndex + 12) = 0 'Analog22
        ActionType(SubIndex + 13) = 0 'Analog22
        ActionType(SubIndex + 14) = 0 'Analog22
        ActionType(SubIndex + 15) = 0 'Analog22

        ' This last block writes only offsets 0 through 7, which are indices 800 to 807. Indices
        ' 808 through 815 are inside the ReDim bounds but are not assigned here, so they also keep
        ' the default.
        SubIndex = 800
        ActionType(SubIndex + 0) = 0 'Analog22
        ActionType(SubIndex + 1) = 0 'Analog22
        ActionType(SubIndex + 2) = 0 'Analog22
        ActionType(SubIndex + 3) = 0 'Analog22
        ActionType(SubIndex + 4) = 0 'Analog22
        ActionType(SubIndex + 5) = 0 'Analog22
        ActionType(SubIndex + 6) = 0 'Analog22
        ActionType(SubIndex + 7) = 0 'Analog22

    End Sub

End Module
