' Fills a 120-entry stretch of the shared InitConfig array, indices 504 through 623, with fixed
' starting values. The stretch is laid out as eight records of 15 entries each. Every record ends
' in 20 followed by ten copies of 8224, and records differ only in their first four entries. The
' records at offsets 45, 75 and 90 use the pattern 0, 0, 3, 4, while each of the others has one
' leading value followed by three zeros. Nothing is read or returned, so calling it again rewrites
' the same entries.
Partial Module Initial_Value

    ''' <summary>
    ''' Writes by absolute index, so InitConfig must already reach index 623 for every write to
    ''' land.
    ''' </summary>
    Public Sub InitHGM9520()
        Dim t1 As Long
        ' Base index of the block; record k starts at t1 + 15k, so record 3 starts at 504 + 45 =
        ' 549 and record 7 ends at 504 + 119 = 623, and changing t1 shifts all 120 writes
        ' together.
        t1 = 504

        InitConfig(t1 + 0) = 28
        InitConfig(t1 + 1) = 0
        InitConfig(t1 + 2) = 0
        InitConfig(t1 + 3) = 0
        ' Offset 4 holds 20 in all eight records.
        InitConfig(t1 + 4) = 20
        ' Offsets 5 to 14 of each record hold the same value, 8224, ten entries per record.
        InitConfig(t1 + 5) = 8224
        InitConfig(t1 + 6) = 8224
        InitConfig(t1 + 7) = 8224
        InitConfig(t1 + 8) = 8224
        InitConfig(t1 + 9) = 8224
        InitConfig(t1 + 10) = 8224
        InitConfig(t1 + 11) = 8224
        InitConfig(t1 + 12) = 8224
        InitConfig(t1 + 13) = 8224
        InitConfig(t1 + 14) = 8224

        InitConfig(t1 + 15) = 26
        InitConfig(t1 + 16) = 0
        InitConfig(t1 + 17) = 0
        InitConfig(t1 + 18) = 0
        InitConfig(t1 + 19) = 20
        InitConfig(t1 + 20) = 8224
        InitConfig(t1 + 21) = 8224
        InitConfig(t1 + 22) = 8224
        InitConfig(t1 + 23) = 8224
        InitConfig(t1 + 24) = 8224
        InitConfig(t1 + 25) = 8224
        InitConfig(t1 + 26) = 8224
        InitConfig(t1 + 27) = 8224
        InitConfig(t1 + 28) = 8224
        InitConfig(t1 + 29) = 8224

        InitConfig(t1 + 30) = 27
        InitConfig(t1 + 31) = 0
        InitConfig(t1 + 32) = 0
        InitConfig(t1 + 33) = 0
        InitConfig(t1 + 34) = 20
        InitConfig(t1 + 35) = 8224
        InitConfig(t1 + 36) = 8224
        InitConfig(t1 + 37) = 8224
        InitConfig(t1 + 38) = 8224
        InitConfig(t1 + 39) = 8224
        InitConfig(t1 + 40) = 8224
        InitConfig(t1 + 41) = 8224
        InitConfig(t1 + 42) = 8224
        InitConfig(t1 + 43) = 8224
        InitConfig(t1 + 44) = 8224

        ' Unlike its neighbours, this record leaves offset 0 at zero and puts 3 and 4 at offsets 2
        ' and 3; the records at 75 and 90 repeat this pattern.
        InitConfig(t1 + 45) = 0
        InitConfig(t1 + 46) = 0
        InitConfig(t1 + 47) = 3
        InitConfig(t1 + 48) = 4
        InitConfig(t1 + 49) = 20
        InitConfig(t1 + 50) = 8224
        InitConfig(t1 + 51) = 8224
        InitConfig(t1 + 52) = 8224
        InitConfig(t1 + 53) = 8224
        InitConfig(t1 + 54) = 8224
        InitConfig(t1 + 55) = 8224
        InitConfig(t1 + 56) = 8224
        InitConfig(t1 + 57) = 8224
        InitConfig(t1 + 58) = 8224
        InitConfig(t1 + 59) = 8224

        InitConfig(t1 + 60) = 13
        InitConfig(t1 + 61) = 0
        InitConfig(t1 + 62) = 0
        InitConfig(t1 + 63) = 0
        InitConfig(t1 + 64) = 20
        InitConfig(t1 + 65) = 8224
        InitConfig(t1 + 66) = 8224
        InitConfig(t1 + 67) = 8224
        InitConfig(t1 + 68) = 8224
        InitConfig(t1 + 69) = 8224
        InitConfig(t1 + 70) = 8224
        InitConfig(t1 + 71) = 8224
        InitConfig(t1 + 72) = 8224
        InitConfig(t1 + 73) = 8224
        InitConfig(t1 + 74) = 8224

        InitConfig(t1 + 75) = 0
        InitConfig(t1 + 76) = 0
        InitConfig(t1 + 77) = 3
        InitConfig(t1 + 78) = 4
        InitConfig(t1 + 79) = 20
        InitConfig(t1 + 80) = 8224
        InitConfig(t1 + 81) = 8224
        InitConfig(t1 + 82) = 8224
        InitConfig(t1 + 83) = 8224
        InitConfig(t1 + 84) = 8224
        InitConfig(t1 + 85) = 8224
        InitConfig(t1 + 86) = 8224
        InitConfig(t1 + 87) = 8224
        InitConfig(t1 + 88) = 8224
        InitConfig(t1 + 89) = 8224

        InitConfig(t1 + 90) = 0
        InitConfig(t1 + 91) = 0
        InitConfig(t1 + 92) = 3
        InitConfig(t1 + 93) = 4
        InitConfig(t1 + 94) = 20
        InitConfig(t1 + 95) = 8224
        InitConfig(t1 + 96) = 8224
        InitConfig(t1 + 97) = 8224
        InitConfig(t1 + 98) = 8224
        InitConfig(t1 + 99) = 8224
        InitConfig(t1 + 100) = 8224
        InitConfig(t1 + 101) = 8224
        InitConfig(t1 + 102) = 8224
        InitConfig(t1 + 103) = 8224
        InitConfig(t1 + 104) = 8224

        ' Last record, offsets 105 to 119, which is indices 609 to 623; no index past 623 is
        ' written.
        InitConfig(t1 + 105) = 15
        InitConfig(t1 + 106) = 0
        InitConfig(t1 + 107) = 0
        InitConfig(t1 + 108) = 0
        InitConfig(t1 + 109) = 20
        InitConfig(t1 + 110) = 8224
        InitConfig(t1 + 111) = 8224
        InitConfig(t1 + 112) = 8224
        InitConfig(t1 + 113) = 8224
        InitConfig(t1 + 114) = 8224
        InitConfig(t1 + 115) = 8224
        InitConfig(t1 + 116) = 8224
        InitConfig(t1 + 117) = 8224
        InitConfig(t1 + 118) = 8224
        InitConfig(t1 + 119) = 8224
    End Sub

End Module
