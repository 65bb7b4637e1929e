' Stage spawn tables and per-enemy counter updates for Form1. Each PutGameNo method compares the
' shared frame counter m_GameTime with fixed values. On an exact match it calls PutTeki1_1p with a
' slot index, two coordinates and two further numbers. Nothing is recorded between calls, so a
' spawn happens only if the method runs on the very tick whose value matches; it has to be called
' once per tick while m_GameTime advances by one. m_Back_No selects which tables are live, and the
' Kaihei_Cnt methods each advance one cyclic phase counter for slot ti1_1 and use that phase to
' step other per-slot arrays up and down, returning them to their start value by the end of each
' cycle.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'ステージデータ-------------------------------------------------------
    '敵
    '敵弾
    'レーザー1
    '設定

    'パターン1：から３パターン×４
    Public Sub PutGameNo01()
        ' Accepts any m_Back_No from 1 to 7, so for 2 to 7 this schedule and the matching
        ' single-value PutGameNo0N both qualify. If both run in one tick, the same slot gets two
        ' PutTeki1_1p calls with possibly different values: slot 10 at tick 951 gets x 880 here
        ' and x 960 in PutGameNo02. The outcome then depends on call order and on PutTeki1_1p.
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            '使い捨て敵パターン1-------------------------------------------------------
            'レーザー1
            If m_GameTime = 601 Then PutTeki1_1p(0, 1380, 345, 8, 8) 'レーザー1
            ' Ticks 651 and 661 put slots 1 and 2 at y 145 and 545, which is 200 either side of
            ' the 345 used by slots 0, 3, 6 and 9; the 10-tick gap staggers the pair.
            If m_GameTime = 651 Then PutTeki1_1p(1, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 661 Then PutTeki1_1p(2, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 701 Then PutTeki1_1p(3, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 751 Then PutTeki1_1p(4, 1380, 205, 8, 8) 'レーザー1
            If m_GameTime = 761 Then PutTeki1_1p(5, 1380, 485, 8, 8) 'レーザー1
            If m_GameTime = 801 Then PutTeki1_1p(6, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 851 Then PutTeki1_1p(7, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 861 Then PutTeki1_1p(8, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 901 Then PutTeki1_1p(9, 1380, 345, 8, 8) 'レーザー1

            ' From 951 to 1151 two spawns share each tick, 50 ticks apart, all at x 880. Slots 10
            ' to 14 start at y 795 and slots 15 to 19 at y -105, giving five pairs in total.
            If m_GameTime = 951 Then PutTeki1_1p(10, 880, 795, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(11, 880, 795, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(12, 880, 795, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(13, 880, 795, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(14, 880, 795, 10, 7) 'レーザー1
            If m_GameTime = 951 Then PutTeki1_1p(15, 880, -105, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(16, 880, -105, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(17, 880, -105, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(18, 880, -105, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(19, 880, -105, 10, 7) 'レーザー1

            If m_GameTime = 1351 Then PutTeki1_1p(20, 1680, 345, 10, 7) 'レーザー1
            If m_GameTime = 1451 Then PutTeki1_1p(21, 1680, 525, 10, 7) 'レーザー1
            ' Slots 21 and 22 both fire at tick 1451, at 180 above and 180 below the 345 of slot
            ' 20.
            If m_GameTime = 1451 Then PutTeki1_1p(22, 1680, 165, 10, 7) 'レーザー1
            ' At 1601 five calls fire together. The first takes its slot from the constant
            ' ch_Teki1_1_Bkf1_1_Hn1_1_MAX rather than a literal, while the numbering around it
            ' skips 23. The other four sit at x 1641 or 1691, mirrored about y 375 (244 and 506,
            ' 156 and 594).
            If m_GameTime = 1601 Then PutTeki1_1p(ch_Teki1_1_Bkf1_1_Hn1_1_MAX, 1680, 345, 10, 7) 'レーザー1バックファイヤー
            If m_GameTime = 1601 Then PutTeki1_1p(24, 1641, 244, 10, 7) 'レーザー1火柱
            If m_GameTime = 1601 Then PutTeki1_1p(25, 1641, 506, 10, 7) 'レーザー1火柱
            If m_GameTime = 1601 Then PutTeki1_1p(26, 1691, 156, 10, 7) 'レーザー1火柱
            If m_GameTime = 1601 Then PutTeki1_1p(27, 1691, 594, 10, 7) 'レーザー1火柱

            ' Slots 28 to 31 come singly at uneven gaps of 200, 100 and 130 ticks, with 8 and 7 as
            ' the last two arguments.
            If m_GameTime = 1801 Then PutTeki1_1p(28, 1680, 345, 8, 7) 'レーザー1
            If m_GameTime = 2001 Then PutTeki1_1p(29, 1680, 185, 8, 7) 'レーザー1
            If m_GameTime = 2101 Then PutTeki1_1p(30, 1680, 505, 8, 7) 'レーザー1
            If m_GameTime = 2231 Then PutTeki1_1p(31, 1680, 245, 8, 7) 'レーザー1
            ' Tick 2571 repeats the five-spawn group, with centre slot 32 at 1680,345. The four
            ' others are at y 164 and 536, then 85 and 615, this time mirrored about y 350 instead
            ' of 375.
            If m_GameTime = 2571 Then PutTeki1_1p(32, 1680, 345, 8, 7) 'レーザー1
            If m_GameTime = 2571 Then PutTeki1_1p(33, 1641, 164, 8, 7) 'レーザー1火柱
            If m_GameTime = 2571 Then PutTeki1_1p(34, 1641, 536, 8, 7) 'レーザー1火柱
            If m_GameTime = 2571 Then PutTeki1_1p(35, 1691, 85, 8, 7) 'レーザー1火柱
            If m_GameTime = 2571 Then PutTeki1_1p(36, 1691, 615, 8, 7) 'レーザー1火柱

            ' Same paired layout as slots 10 to 19, but at x 980, with 7 and 7 as the last two
            ' arguments, over ticks 2801 to 3001.
            If m_GameTime = 2801 Then PutTeki1_1p(37, 980, 795, 7, 7) 'レーザー1
            If m_GameTime = 2851 Then PutTeki1_1p(38, 980, 795, 7, 7) 'レーザー1
            If m_GameTime = 2901 Then PutTeki1_1p(39, 980, 795, 7, 7) 'レーザー1
            If m_GameTime = 2951 Then PutTeki1_1p(40, 980, 795, 7, 7) 'レーザー1
            If m_GameTime = 3001 Then PutTeki1_1p(41, 980, 795, 7, 7) 'レーザー1
            If m_GameTime = 2801 Then PutTeki1_1p(42, 980, -105, 7, 7) 'レーザー1
            If m_GameTime = 2851 Then PutTeki1_1p(43, 980, -105, 7, 7) 'レーザー1
            If m_GameTime = 2901 Then PutTeki1_1p(44, 980, -105, 7, 7) 'レーザー1
            If m_GameTime = 2951 Then PutTeki1_1p(45, 980, -105, 7, 7) 'レーザー1
            If m_GameTime = 3001 Then PutTeki1_1p(46, 980, -105, 7, 7) 'レーザー1

            ' Tick 3001 also fires slots 41 and 46 above, so three spawns share it. From here
            ' spawns come every 400 ticks up to 4601, then at 5001 and 5501.
            If m_GameTime = 3001 Then PutTeki1_1p(47, 1880, 345, 6, 6) 'レーザー1
            If m_GameTime = 3401 Then PutTeki1_1p(48, 1880, 185, 6, 6) 'レーザー1
            If m_GameTime = 3801 Then PutTeki1_1p(49, 1880, 505, 6, 6) 'レーザー1
            If m_GameTime = 4201 Then PutTeki1_1p(50, 1880, 155, 6, 6) 'レーザー1
            If m_GameTime = 4601 Then PutTeki1_1p(51, 1880, 515, 6, 6) 'レーザー1
            If m_GameTime = 5001 Then PutTeki1_1p(52, 1880, 345, 6, 6) 'レーザー1
            ' The final spawn takes its slot from ch_Teki1_1_MAX and passes 3 and 3, the smallest
            ' last pair in the table, instead of the 6 and 6 of slots 47 to 52.
            If m_GameTime = 5501 Then PutTeki1_1p(ch_Teki1_1_MAX, 1880, 345, 3, 3) 'レーザー1

            'パターン1
            Dim a01 As Integer = 10000
            ' This block replays the first table exactly, with every tick shifted by a01 (10000):
            ' slot 0 fires again at 10601 and the last entry at 15501. It passes the same slot
            ' indices and both constants again. Edits to the first table must be repeated here to
            ' keep the two passes alike.
            If m_GameTime = 601 + a01 Then PutTeki1_1p(0, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 651 + a01 Then PutTeki1_1p(1, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 661 + a01 Then PutTeki1_1p(2, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 701 + a01 Then PutTeki1_1p(3, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 751 + a01 Then PutTeki1_1p(4, 1380, 205, 8, 8) 'レーザー1
            If m_GameTime = 761 + a01 Then PutTeki1_1p(5, 1380, 485, 8, 8) 'レーザー1
            If m_GameTime = 801 + a01 Then PutTeki1_1p(6, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 851 + a01 Then PutTeki1_1p(7, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 861 + a01 Then PutTeki1_1p(8, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 901 + a01 Then PutTeki1_1p(9, 1380, 345, 8, 8) 'レーザー1

            If m_GameTime = 951 + a01 Then PutTeki1_1p(10, 880, 795, 10, 7) 'レーザー1
            If m_GameTime = 1001 + a01 Then PutTeki1_1p(11, 880, 795, 10, 7) 'レーザー1
            If m_GameTime = 1051 + a01 Then PutTeki1_1p(12, 880, 795, 10, 7) 'レーザー1
            If m_GameTime = 1101 + a01 Then PutTeki1_1p(13, 880, 795, 10, 7) 'レーザー1
            If m_GameTime = 1151 + a01 Then PutTeki1_1p(14, 880, 795, 10, 7) 'レーザー1
            If m_GameTime = 951 + a01 Then PutTeki1_1p(15, 880, -105, 10, 7) 'レーザー1
            If m_GameTime = 1001 + a01 Then PutTeki1_1p(16, 880, -105, 10, 7) 'レーザー1
            If m_GameTime = 1051 + a01 Then PutTeki1_1p(17, 880, -105, 10, 7) 'レーザー1
            If m_GameTime = 1101 + a01 Then PutTeki1_1p(18, 880, -105, 10, 7) 'レーザー1
            If m_GameTime = 1151 + a01 Then PutTeki1_1p(19, 880, -105, 10, 7) 'レーザー1

            ' Offset copy of the 1351 to 1601 group; the five calls at 11601 again share one tick.
            If m_GameTime = 1351 + a01 Then PutTeki1_1p(20, 1680, 345, 10, 7) 'レーザー1
            If m_GameTime = 1451 + a01 Then PutTeki1_1p(21, 1680, 525, 10, 7) 'レーザー1
            If m_GameTime = 1451 + a01 Then PutTeki1_1p(22, 1680, 165, 10, 7) 'レーザー1
            If m_GameTime = 1601 + a01 Then PutTeki1_1p(ch_Teki1_1_Bkf1_1_Hn1_1_MAX, 1680, 345, 10, 7) 'レーザー1バックファイヤー
            If m_GameTime = 1601 + a01 Then PutTeki1_1p(24, 1641, 244, 10, 7) 'レーザー1火柱
            If m_GameTime = 1601 + a01 Then PutTeki1_1p(25, 1641, 506, 10, 7) 'レーザー1火柱
            If m_GameTime = 1601 + a01 Then PutTeki1_1p(26, 1691, 156, 10, 7) 'レーザー1火柱
            If m_GameTime = 1601 + a01 Then PutTeki1_1p(27, 1691, 594, 10, 7) 'レーザー1火柱

            If m_GameTime = 1801 + a01 Then PutTeki1_1p(28, 1680, 345, 8, 7) 'レーザー1
            If m_GameTime = 2001 + a01 Then PutTeki1_1p(29, 1680, 185, 8, 7) 'レーザー1
            If m_GameTime = 2101 + a01 Then PutTeki1_1p(30, 1680, 505, 8, 7) 'レーザー1
            If m_GameTime = 2231 + a01 Then PutTeki1_1p(31, 1680, 245, 8, 7) 'レーザー1
            If m_GameTime = 2571 + a01 Then PutTeki1_1p(32, 1680, 345, 8, 7) 'レーザー1
            If m_GameTime = 2571 + a01 Then PutTeki1_1p(33, 1641, 164, 8, 7) 'レーザー1火柱
            If m_GameTime = 2571 + a01 Then PutTeki1_1p(34, 1641, 536, 8, 7) 'レーザー1火柱
            If m_GameTime = 2571 + a01 Then PutTeki1_1p(35, 1691, 85, 8, 7) 'レーザー1火柱
            If m_GameTime = 2571 + a01 Then PutTeki1_1p(36, 1691, 615, 8, 7) 'レーザー1火柱

            If m_GameTime = 2801 + a01 Then PutTeki1_1p(37, 980, 795, 7, 7) 'レーザー1
            If m_GameTime = 2851 + a01 Then PutTeki1_1p(38, 980, 795, 7, 7) 'レーザー1
            If m_GameTime = 2901 + a01 Then PutTeki1_1p(39, 980, 795, 7, 7) 'レーザー1
            If m_GameTime = 2951 + a01 Then PutTeki1_1p(40, 980, 795, 7, 7) 'レーザー1
            If m_GameTime = 3001 + a01 Then PutTeki1_1p(41, 980, 795, 7, 7) 'レーザー1
            If m_GameTime = 2801 + a01 Then PutTeki1_1p(42, 980, -105, 7, 7) 'レーザー1
            If m_GameTime = 2851 + a01 Then PutTeki1_1p(43, 980, -105, 7, 7) 'レーザー1
            If m_GameTime = 2901 + a01 Then PutTeki1_1p(44, 980, -105, 7, 7) 'レーザー1
            If m_GameTime = 2951 + a01 Then PutTeki1_1p(45, 980, -105, 7, 7) 'レーザー1
            If m_GameTime = 3001 + a01 Then PutTeki1_1p(46, 980, -105, 7, 7) 'レーザー1

            If m_GameTime = 3001 + a01 Then PutTeki1_1p(47, 1880, 345, 6, 6) 'レーザー1
            If m_GameTime = 3401 + a01 Then PutTeki1_1p(48, 1880, 185, 6, 6) 'レーザー1
            If m_GameTime = 3801 + a01 Then PutTeki1_1p(49, 1880, 505, 6, 6) 'レーザー1
            If m_GameTime = 4201 + a01 Then PutTeki1_1p(50, 1880, 155, 6, 6) 'レーザー1
            If m_GameTime = 4601 + a01 Then PutTeki1_1p(51, 1880, 515, 6, 6) 'レーザー1
            If m_GameTime = 5001 + a01 Then PutTeki1_1p(52, 1880, 345, 6, 6) 'レーザー1
            ' Last event of the method, at 15501. Past that tick this method issues no more calls,
            ' however far m_GameTime keeps rising.
            If m_GameTime = 5501 + a01 Then PutTeki1_1p(ch_Teki1_1_MAX, 1880, 345, 3, 3) 'レーザー1

        End If
    End Sub

    'パターン2：から３パターン
    Public Sub PutGameNo02()
        ' Runs only for m_Back_No 2. Ticks and slots 0 to 19 match the opening of PutGameNo01, but
        ' slots 10 to 19 use x 960 instead of 880.
        If m_Back_No = 2 Then
            '使い捨て敵パターン1-------------------------------------------------------
            'レーザー1
            If m_GameTime = 601 Then PutTeki1_1p(0, 1380, 345, 8, 8) 'レーザー1
            ' Slot 1 is at y 145 here. PutGameNo03 to 05 use 175 and PutGameNo06 and 07 use 215,
            ' which is the only entry that differs among these tables.
            If m_GameTime = 651 Then PutTeki1_1p(1, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 661 Then PutTeki1_1p(2, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 701 Then PutTeki1_1p(3, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 751 Then PutTeki1_1p(4, 1380, 205, 8, 8) 'レーザー1
            If m_GameTime = 761 Then PutTeki1_1p(5, 1380, 485, 8, 8) 'レーザー1
            If m_GameTime = 801 Then PutTeki1_1p(6, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 851 Then PutTeki1_1p(7, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 861 Then PutTeki1_1p(8, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 901 Then PutTeki1_1p(9, 1380, 345, 8, 8) 'レーザー1

            ' The paired y 795 and y -105 spawns end at 1151, so this table finishes well before
            ' PutGameNo01 does and has no offset replay.
            If m_GameTime = 951 Then PutTeki1_1p(10, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(11, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(12, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(13, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(14, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 951 Then PutTeki1_1p(15, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(16, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(17, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(18, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(19, 960, -105, 10, 7) 'レーザー1
        End If
    End Sub

    'パターン3：から３パターン
    Public Sub PutGameNo03()
        ' Only for m_Back_No 3. Its entries are identical to those of PutGameNo04 and PutGameNo05,
        ' apart from the m_Back_No value each one checks.
        If m_Back_No = 3 Then
            '使い捨て敵パターン1-------------------------------------------------------
            'レーザー1
            If m_GameTime = 601 Then PutTeki1_1p(0, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 651 Then PutTeki1_1p(1, 1380, 175, 8, 8) 'レーザー1
            If m_GameTime = 661 Then PutTeki1_1p(2, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 701 Then PutTeki1_1p(3, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 751 Then PutTeki1_1p(4, 1380, 205, 8, 8) 'レーザー1
            If m_GameTime = 761 Then PutTeki1_1p(5, 1380, 485, 8, 8) 'レーザー1
            If m_GameTime = 801 Then PutTeki1_1p(6, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 851 Then PutTeki1_1p(7, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 861 Then PutTeki1_1p(8, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 901 Then PutTeki1_1p(9, 1380, 345, 8, 8) 'レーザー1

            If m_GameTime = 951 Then PutTeki1_1p(10, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(11, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(12, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(13, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(14, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 951 Then PutTeki1_1p(15, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(16, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(17, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(18, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(19, 960, -105, 10, 7) 'レーザー1
        End If
    End Sub


    'パターン4：から３パターン
    Public Sub PutGameNo04()
        ' m_Back_No 4 only; same entries as PutGameNo03, including slot 1 at y 175.
        If m_Back_No = 4 Then
            '使い捨て敵パターン1-------------------------------------------------------
            'レーザー1
            If m_GameTime = 601 Then PutTeki1_1p(0, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 651 Then PutTeki1_1p(1, 1380, 175, 8, 8) 'レーザー1
            If m_GameTime = 661 Then PutTeki1_1p(2, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 701 Then PutTeki1_1p(3, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 751 Then PutTeki1_1p(4, 1380, 205, 8, 8) 'レーザー1
            If m_GameTime = 761 Then PutTeki1_1p(5, 1380, 485, 8, 8) 'レーザー1
            If m_GameTime = 801 Then PutTeki1_1p(6, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 851 Then PutTeki1_1p(7, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 861 Then PutTeki1_1p(8, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 901 Then PutTeki1_1p(9, 1380, 345, 8, 8) 'レーザー1

            If m_GameTime = 951 Then PutTeki1_1p(10, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(11, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(12, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(13, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(14, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 951 Then PutTeki1_1p(15, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(16, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(17, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(18, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(19, 960, -105, 10, 7) 'レーザー1
        End If
    End Sub


    'パターン5：から３パターン
    Public Sub PutGameNo05()
        ' m_Back_No 5 only; again the PutGameNo03 entries, ending at tick 1151.
        If m_Back_No = 5 Then
            '使い捨て敵パターン1-------------------------------------------------------
            'レーザー1
            If m_GameTime = 601 Then PutTeki1_1p(0, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 651 Then PutTeki1_1p(1, 1380, 175, 8, 8) 'レーザー1
            If m_GameTime = 661 Then PutTeki1_1p(2, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 701 Then PutTeki1_1p(3, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 751 Then PutTeki1_1p(4, 1380, 205, 8, 8) 'レーザー1
            If m_GameTime = 761 Then PutTeki1_1p(5, 1380, 485, 8, 8) 'レーザー1
            If m_GameTime = 801 Then PutTeki1_1p(6, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 851 Then PutTeki1_1p(7, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 861 Then PutTeki1_1p(8, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 901 Then PutTeki1_1p(9, 1380, 345, 8, 8) 'レーザー1

            If m_GameTime = 951 Then PutTeki1_1p(10, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(11, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(12, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(13, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(14, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 951 Then PutTeki1_1p(15, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(16, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(17, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(18, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(19, 960, -105, 10, 7) 'レーザー1
        End If
    End Sub


    'パターン6：から３パターン
    Public Sub PutGameNo06()
        ' m_Back_No 6 only. It differs from PutGameNo03 only in slot 1's y of 215, and PutGameNo07
        ' repeats this table for m_Back_No 7.
        If m_Back_No = 6 Then
            '使い捨て敵パターン1-------------------------------------------------------
            'レーザー1
            If m_GameTime = 601 Then PutTeki1_1p(0, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 651 Then PutTeki1_1p(1, 1380, 215, 8, 8) 'レーザー1
            If m_GameTime = 661 Then PutTeki1_1p(2, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 701 Then PutTeki1_1p(3, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 751 Then PutTeki1_1p(4, 1380, 205, 8, 8) 'レーザー1
            If m_GameTime = 761 Then PutTeki1_1p(5, 1380, 485, 8, 8) 'レーザー1
            If m_GameTime = 801 Then PutTeki1_1p(6, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 851 Then PutTeki1_1p(7, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 861 Then PutTeki1_1p(8, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 901 Then PutTeki1_1p(9, 1380, 345, 8, 8) 'レーザー1

            If m_GameTime = 951 Then PutTeki1_1p(10, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(11, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(12, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(13, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(14, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 951 Then PutTeki1_1p(15, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(16, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(17, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(18, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(19, 960, -105, 10, 7) 'レーザー1
        End If
    End Sub

    'パターン7：から３パターン
    Public Sub PutGameNo07()
        ' m_Back_No 7 only. Its ticks coincide with the first twenty events of PutGameNo01, which
        ' also runs for 7.
        If m_Back_No = 7 Then
            '使い捨て敵パターン1-------------------------------------------------------
            'レーザー1
            If m_GameTime = 601 Then PutTeki1_1p(0, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 651 Then PutTeki1_1p(1, 1380, 215, 8, 8) 'レーザー1
            If m_GameTime = 661 Then PutTeki1_1p(2, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 701 Then PutTeki1_1p(3, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 751 Then PutTeki1_1p(4, 1380, 205, 8, 8) 'レーザー1
            If m_GameTime = 761 Then PutTeki1_1p(5, 1380, 485, 8, 8) 'レーザー1
            If m_GameTime = 801 Then PutTeki1_1p(6, 1380, 345, 8, 8) 'レーザー1
            If m_GameTime = 851 Then PutTeki1_1p(7, 1380, 145, 8, 8) 'レーザー1
            If m_GameTime = 861 Then PutTeki1_1p(8, 1380, 545, 8, 8) 'レーザー1
            If m_GameTime = 901 Then PutTeki1_1p(9, 1380, 345, 8, 8) 'レーザー1

            If m_GameTime = 951 Then PutTeki1_1p(10, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(11, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(12, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(13, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(14, 960, 795, 10, 7) 'レーザー1
            If m_GameTime = 951 Then PutTeki1_1p(15, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1001 Then PutTeki1_1p(16, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1051 Then PutTeki1_1p(17, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1101 Then PutTeki1_1p(18, 960, -105, 10, 7) 'レーザー1
            If m_GameTime = 1151 Then PutTeki1_1p(19, 960, -105, 10, 7) 'レーザー1
        End If
    End Sub

    '敵の拡散弾-------------------------------------------------------
    'レーザー1用
    Public Sub Kaihei_Cnt_Rt2_4(ByVal ti1_1 As Integer)
        ' Counters move only while the slot's x lies within -600 to 1220 inclusive. Outside that
        ' range every counter keeps its value, so the cycle resumes where it stopped when x comes
        ' back into range, rather than restarting.
        If ch_Teki1_1_Px(ti1_1) >= -600 And ch_Teki1_1_Px(ti1_1) <= 1220 Then
            ' Advances the phase counter Rt1_1 by one per call. A negative start value never
            ' advances or resets, which freezes all three outputs. Any value above 121 skips the
            ' increment and is zeroed by the reset below.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 0 And ch_Teki1_1_Rt1_1(ti1_1) <= 121 Then ch_Teki1_1_Rt1_1(ti1_1) += 1
            '上方向
            If ch_Teki1_1_Rt1_1(ti1_1) >= 1 And ch_Teki1_1_Rt1_1(ti1_1) <= 10 Then ch_Teki1_1_Rt1_2(ti1_1) += 1
            ' Over one 121-call cycle, Rt1_2 rises 10 on phases 1-10 and falls 10 on 101-110.
            ' Rt1_3 rises 10 on 21-30 and falls 10 on 81-90. Rt1_4 rises 20 on 41-60 and falls 20
            ' on 61-80. The offsets nest: at phase 60, Rt1_4 peaks at +20 while Rt1_2 and Rt1_3
            ' both hold at +10, and each ends the cycle where it began.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 21 And ch_Teki1_1_Rt1_1(ti1_1) <= 30 Then ch_Teki1_1_Rt1_3(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 41 And ch_Teki1_1_Rt1_1(ti1_1) <= 60 Then ch_Teki1_1_Rt1_4(ti1_1) += 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 61 And ch_Teki1_1_Rt1_1(ti1_1) <= 80 Then ch_Teki1_1_Rt1_4(ti1_1) -= 1
            ' Phases 11-20, 31-40, 91-100 and 111-120 change nothing, which gives short holds
            ' between the ramps.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 81 And ch_Teki1_1_Rt1_1(ti1_1) <= 90 Then ch_Teki1_1_Rt1_3(ti1_1) -= 1
            If ch_Teki1_1_Rt1_1(ti1_1) >= 101 And ch_Teki1_1_Rt1_1(ti1_1) <= 110 Then ch_Teki1_1_Rt1_2(ti1_1) -= 1
            ' The counter reaches 121 and is zeroed in the same call, so phase 0 is never seen by
            ' the range checks. The next call starts at 1, making a full cycle 121 calls.
            If ch_Teki1_1_Rt1_1(ti1_1) >= 121 Then ch_Teki1_1_Rt1_1(ti1_1) = 0

        End If
    End Sub
    'レーザー1用
    Public Sub Kaihei_Cnt_Rtk2(ByVal ti1_1 As Integer)
        ' Same x window as Kaihei_Cnt_Rt2_4. Only Rtk1_1 and Rtk1_2 are touched here, separate
        ' from the Rtk1_3 and Rtk1_4 used by Kaihei_Cnt_Rtk4.
        If ch_Teki1_1_Px(ti1_1) >= -600 And ch_Teki1_1_Px(ti1_1) <= 1220 Then
            ' The 121 limit on the increment never matters in a running cycle, since the reset
            ' below fires at 81. A negative value still freezes the counter.
            If ch_Teki1_1_Rtk1_1(ti1_1) >= 0 And ch_Teki1_1_Rtk1_1(ti1_1) <= 121 Then ch_Teki1_1_Rtk1_1(ti1_1) += 1
            '上方向
            If ch_Teki1_1_Rtk1_1(ti1_1) >= 1 And ch_Teki1_1_Rtk1_1(ti1_1) <= 20 Then ch_Teki1_1_Rtk1_2(ti1_1) += 1
            ' Rtk1_2 traces a triangle wave of amplitude 20: +20 by phase 20, back to its start at
            ' 40, -20 at 60, and back to its start at 80. The two middle ranges both subtract and
            ' together form one 40-call descent.
            If ch_Teki1_1_Rtk1_1(ti1_1) >= 21 And ch_Teki1_1_Rtk1_1(ti1_1) <= 40 Then ch_Teki1_1_Rtk1_2(ti1_1) -= 1
            If ch_Teki1_1_Rtk1_1(ti1_1) >= 41 And ch_Teki1_1_Rtk1_1(ti1_1) <= 60 Then ch_Teki1_1_Rtk1_2(ti1_1) -= 1
            If ch_Teki1_1_Rtk1_1(ti1_1) >= 61 And ch_Teki1_1_Rtk1_1(ti1_1) <= 80 Then ch_Teki1_1_Rtk1_2(ti1_1) += 1
            ' Zeroed at 81 in the same call that reached it, so a cycle is 81 calls and phase 81
            ' changes nothing else.
            If ch_Teki1_1_Rtk1_1(ti1_1) >= 81 Then ch_Teki1_1_Rtk1_1(ti1_1) = 0

        End If
    End Sub
    'レーザー1用
    Public Sub Kaihei_Cnt_Rtk4(ByVal ti1_1 As Integer)
        ' Drives Rtk1_4 through a stepped 401-call cycle, using the phase counter Rtk1_3 inside
        ' the same x window.
        If ch_Teki1_1_Px(ti1_1) >= -600 And ch_Teki1_1_Px(ti1_1) <= 1220 Then
            ' A value above 401 skips the increment and is zeroed by the reset; a negative one
            ' never moves.
            If ch_Teki1_1_Rtk1_3(ti1_1) >= 0 And ch_Teki1_1_Rtk1_3(ti1_1) <= 401 Then ch_Teki1_1_Rtk1_3(ti1_1) += 1
            ' Per cycle, Rtk1_4 climbs 20 over phases 1-20 and holds. It climbs 11 more over
            ' 101-111 (to +31), falls 11 over 201-211 (back to +20), then falls 20 over 301-320 to
            ' its start and holds there until phase 401. The 11-step ranges are inclusive on both
            ' ends, so the steps still cancel.
            If ch_Teki1_1_Rtk1_3(ti1_1) >= 1 And ch_Teki1_1_Rtk1_3(ti1_1) <= 20 Then ch_Teki1_1_Rtk1_4(ti1_1) += 1
            '上方向
            If ch_Teki1_1_Rtk1_3(ti1_1) >= 101 And ch_Teki1_1_Rtk1_3(ti1_1) <= 111 Then ch_Teki1_1_Rtk1_4(ti1_1) += 1
            '下方向
            If ch_Teki1_1_Rtk1_3(ti1_1) >= 201 And ch_Teki1_1_Rtk1_3(ti1_1) <= 211 Then ch_Teki1_1_Rtk1_4(ti1_1) -= 1
            '上方向
            If ch_Teki1_1_Rtk1_3(ti1_1) >= 301 And ch_Teki1_1_Rtk1_3(ti1_1) <= 320 Then ch_Teki1_1_Rtk1_4(ti1_1) -= 1
            ' Zeroed in the same call that reaches 401, so the next call starts at phase 1 and one
            ' cycle is 401 calls.
            If ch_Teki1_1_Rtk1_3(ti1_1) >= 401 Then ch_Teki1_1_Rtk1_3(ti1_1) = 0

        End If
    End Sub


End Class
