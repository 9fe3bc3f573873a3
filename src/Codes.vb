' Searches a 32-bit linear congruential random sequence for frames whose draws give an egg that
' matches the filters on Form1, and writes every hit to a text file. randomize steps the state and
' GetH16bit takes its top 16 bits. GetEggData and IfEgg each read a fixed number of steps ahead of
' a frame's state to get six 5-bit values, inheritance choices, a generation roll and the lower 16
' bits of a personality value. Search1_Click scans stat frames and Search2_Click scans egg frames.
' Search_Sametime runs an egg-frame scan inside each matching stat frame and joins the upper and
' lower halves. Every scan starts from the state 1440, reads its settings from Form1's controls as
' text, and writes result1.txt, result2.txt or result3.txt before asking Process.Start to open it.
Imports System.IO

''' <summary>
''' Iden is the class's only state; every other method reads and writes Form1's controls directly,
''' so the default Form1 instance must exist and its boxes must hold usable text.
''' </summary>
Public Class Codes

    ''' <summary>
    ''' One flag per parent slot. GetEggData clears all 36 and sets index 2 × stat + 1 for an s-side
    ''' box or 2 × stat for a p-side box, with stat numbered H 0, A 1, B 2, S 3, C 4 and D 5.
    ''' </summary>
    Dim Iden(35) As Boolean

    Function Odd(ByVal P As Integer) As Boolean
        ' Mod keeps the sign of P, so a negative odd number gives -1, which still differs from 0
        ' and so counts as odd.
        If P Mod 2 <> 0 Then
            Odd = True
        Else
            Odd = False
        End If
    End Function

    ''' <summary>
    ''' Advances the shared generator state by exactly one step in place; every draw in this class
    ''' goes through here.
    ''' </summary>
    Sub randomize(ByRef rnd As Integer)
        ' Computes x × 1103515245 + 24691 modulo 2^32. The multiply runs in Long, which holds any
        ' Integer times the multiplier without overflow, and the And keeps the low 32 bits as an
        ' unsigned value. For example, rnd = 1 gives 1103539936.
        Dim nextRnd As Long = (rnd * 1103515245L + 24691L) And 4294967295L
        ' Values of 2^31 and up are folded back to negative so the same 32 bits fit in Integer;
        ' without this CInt would overflow.
        If nextRnd > Integer.MaxValue Then nextRnd -= 4294967296L
        rnd = CInt(nextRnd)
    End Sub
    '受け取った乱数をk回進める

    Sub randomize2(ByRef rnd As Integer, ByVal k As Integer)
        ' Steps the ByRef state k times in place; a k of 0 or less leaves it untouched.
        Dim i As Integer
        For i = 1 To k
            randomize(rnd)
        Next i
    End Sub
    'rndの上位16bitの数を返す
    Function GetH16bit(ByVal rnd As Integer) As Integer
        ' rnd widens to Long with sign extension, so the mask always yields the unsigned top half
        ' times 65536, and the division gives 0 to 65535 even for a negative state. For example,
        ' rnd = -1 gives &HFFFF0000 / &H10000 = 65535.
        GetH16bit = Math.Round((rnd And &HFFFF0000L) / &H10000)
    End Function


    ''' <summary>
    ''' Range filter applied to every stat frame before anything is written.
    ''' </summary>
    Function IfEVs(ByVal H As Integer, ByVal A As Integer, ByVal B As Integer, ByVal C As Integer, ByVal D As Integer, ByVal S As Integer) As Boolean
        IfEVs = False
        With Form1
            ' Each value must lie inside the inclusive min and max typed into Form1's boxes.
            ' AndAlso stops at the first range that fails, and CDbl throws if a box it reaches
            ' holds text that is not a number.
            If (CDbl(.Hmin.Text) <= H And H <= CDbl(.Hmax.Text)) AndAlso (CDbl(.Amin.Text) <= A And A <= CDbl(.Amax.Text)) AndAlso (CDbl(.Bmin.Text) <= B And B <= CDbl(.Bmax.Text)) AndAlso (CDbl(.Cmin.Text) <= C And C <= CDbl(.Cmax.Text)) AndAlso (CDbl(.Dmin.Text) <= D And D <= CDbl(.Dmax.Text)) AndAlso (CDbl(.Smin.Text) <= S And S <= CDbl(.Smax.Text)) Then IfEVs = True
        End With
    End Function

    '卵生成判定
    Function IfEgg(ByVal rnd As Integer, ByRef GenEgg As Integer, ByRef UID As Integer) As Boolean
        Dim L As Integer

        ' L is the percent threshold for the generation roll.
        L = 0

        With Form1
            ' L is picked by the exact text of the Friendship control. Any other text leaves L at
            ' 0, and since GenEgg is never below 0, no frame then yields an egg.
            Select Case .Friendship.Text
                Case "それほど"
                    L = 20
                Case "まずまず"
                    L = 50
                Case "とっても"
                    L = 70
            End Select
        End With

        ' rnd came in ByVal, so these 18 steps and the one below move a copy, and the caller's
        ' frame state stays where it was.
        randomize2(rnd, 18)

        ' Scales the top 16 bits onto 0..100. The Long product divided with / gives a Double,
        ' which is rounded on the way into Integer. For example, 32768 × 100 / 65535 ≈ 50.0008
        ' gives GenEgg = 50; that passes only when L is 70, because the test below is strict.
        GenEgg = GetH16bit(rnd) * 100L / &HFFFF

        If GenEgg < L Then
            randomize(rnd)
            ' The next step supplies the lower half of the personality value. UID is written only
            ' on a hit; on a miss it keeps whatever value the caller last held.
            UID = GetH16bit(rnd) + 1
            IfEgg = True
        Else
            IfEgg = False
        End If

    End Function

    'identicalフラグ取得
    Sub GetIden(ByRef rnd As Integer, ByRef iden1P As Integer, ByRef iden2P As Integer, ByRef iden3P As Integer)
        ' Each of the three draws steps the shared ByRef state once and keeps only bit 0 of its
        ' top half, so each flag is 0 or 1 and the caller's state ends three steps later.
        ' GetEggData reads a flag of 1 as the s-side parent box and 0 as the p-side box.
        randomize(rnd)
        If GetH16bit(rnd) And 1 Then
            iden1P = 1
        Else
            iden1P = 0
        End If

        randomize(rnd)
        If GetH16bit(rnd) And 1 Then
            iden2P = 1
        Else
            iden2P = 0
        End If

        randomize(rnd)
        If GetH16bit(rnd) And 1 Then
            iden3P = 1
        Else
            iden3P = 0
        End If
    End Sub

    ''' <summary>
    ''' Chooses which three stats are overwritten by inheritance, stepping the caller's state three
    ''' times.
    ''' </summary>
    Sub GetIdenEV(ByRef rnd As Integer, ByRef iden1 As Integer, ByRef iden2 As Integer, ByRef iden3 As Integer)
        Dim remain(5), chosen(2), i, k As Integer

        ' remain starts as 0 through 5.
        For i = 0 To 5
            remain(i) = i
        Next

        ' Each round steps the state and takes remain at the position (top half Mod 6), then Mod
        ' 5, then Mod 4. It then shifts entries left, starting at the position equal to the drawn
        ' value. For example, a first top half of 8 gives 8 Mod 6 = 2, so chosen is 2 and remain
        ' becomes 0, 1, 3, 4, 5, 5.
        For i = 1 To 3
            randomize(rnd)
            chosen(i - 1) = remain(GetH16bit(rnd) Mod (7 - i))
            For k = chosen(i - 1) To 4
                remain(k) = remain(k + 1)
            Next
        Next
        ' GetEggData maps these values to stats as 0 H, 1 A, 2 B, 3 S, 4 C and anything else D.
        iden1 = chosen(0)
        iden2 = chosen(1)
        iden3 = chosen(2)

    End Sub

    '卵孵化時情報取得
    Sub GetEggData(ByVal rnd As Integer, ByRef HID As Integer, ByRef H As Integer, ByRef A As Integer, ByRef B As Integer, ByRef C As Integer, ByRef D As Integer, ByRef S As Integer, ByRef idensep As String)
        Dim id1p, id2p, id3p, ID1, ID2, id3, i As Integer
        ' idensep starts as Nothing; the & joins below treat Nothing as no text, and it stays
        ' Nothing when Parents is unchecked.
        idensep = Nothing


        ' Clears every flag, so a frame's result never carries flags set by the previous call.
        For i = 0 To 35
            Iden(i) = False
        Next

        ' rnd is a ByVal copy of the frame state. Two steps in, its top half becomes HID.
        randomize2(rnd, 2)
        ' Callers use it as the upper 16 bits of the personality value.
        HID = GetH16bit(rnd)

        ' After two more steps, one top half supplies three 5-bit fields: bits 0-4 are H, 5-9 are
        ' A and 10-14 are B, and bit 15 is unused. For example, &H1234 gives H = 20, A = 17 and B
        ' = 4.
        randomize2(rnd, 2)
        H = GetH16bit(rnd) And &H1F
        A = (GetH16bit(rnd) And &H3E0) \ &H20
        B = (GetH16bit(rnd) And &H7C00) \ &H400

        randomize(rnd)
        ' With method checked, one extra step is taken here. S, C and D then come from one step
        ' later, and every later draw in this call shifts by one as well.
        If Form1.method.Checked = True Then randomize(rnd)

        ' Same 5-bit layout as above, but here the low field is S, then C, then D.
        S = GetH16bit(rnd) And &H1F
        C = (GetH16bit(rnd) And &H3E0) \ &H20
        D = (GetH16bit(rnd) And &H7C00) \ &H400

        ' This step runs whether or not Parents is checked, so the inheritance draws always start
        ' one step after the S, C, D draw.
        randomize(rnd)
        If Form1.Parents.Checked = True Then
            ' Positions are drawn first (three steps in GetIdenEV), then side flags (three more in
            ' GetIden). Swapping the two calls would change which draw feeds which choice.
            GetIdenEV(rnd, ID1, ID2, id3)
            GetIden(rnd, id1p, id2p, id3p)
            With Form1
                ' First pick. The chosen stat is replaced by a parent box value: the s-side box
                ' when id1p is 1, the p-side box when it is 0. CDec parses the box text, throws on
                ' non-numeric text, and the result is narrowed to Integer. Each label here ends in
                ' a comma so the three labels form one list.
                Select Case ID1
                    Case 0
                        If id1p <> 0 Then H = CDec(.sH.Text) : Iden(1) = True : idensep = idensep & "H-後," Else H = CDec(.pH.Text) : Iden(0) = True : idensep = idensep & "H-先,"
                    Case 1
                        If id1p <> 0 Then A = CDec(.sA.Text) : Iden(3) = True : idensep = idensep & "A-後," Else A = CDec(.pA.Text) : Iden(2) = True : idensep = idensep & "A-先,"
                    Case 2
                        If id1p <> 0 Then B = CDec(.sB.Text) : Iden(5) = True : idensep = idensep & "B-後," Else B = CDec(.pB.Text) : Iden(4) = True : idensep = idensep & "B-先,"
                    Case 3
                        If id1p <> 0 Then S = CDec(.sS.Text) : Iden(7) = True : idensep = idensep & "S-後," Else S = CDec(.pS.Text) : Iden(6) = True : idensep = idensep & "S-先,"
                    Case 4
                        If id1p <> 0 Then C = CDec(.sC.Text) : Iden(9) = True : idensep = idensep & "C-後," Else C = CDec(.pC.Text) : Iden(8) = True : idensep = idensep & "C-先,"
                    Case Else
                        If id1p <> 0 Then D = CDec(.sD.Text) : Iden(11) = True : idensep = idensep & "D-後," Else D = CDec(.pD.Text) : Iden(10) = True : idensep = idensep & "D-先,"
                End Select
                ' Second pick, using the same stat mapping, driven by ID2 and id2p.
                Select Case ID2
                    Case 0
                        If id2p <> 0 Then H = CDec(.sH.Text) : Iden(1) = True : idensep = idensep & "H-後," Else H = CDec(.pH.Text) : Iden(0) = True : idensep = idensep & "H-先,"
                    Case 1
                        If id2p <> 0 Then A = CDec(.sA.Text) : Iden(3) = True : idensep = idensep & "A-後," Else A = CDec(.pA.Text) : Iden(2) = True : idensep = idensep & "A-先,"
                    Case 2
                        If id2p <> 0 Then B = CDec(.sB.Text) : Iden(5) = True : idensep = idensep & "B-後," Else B = CDec(.pB.Text) : Iden(4) = True : idensep = idensep & "B-先,"
                    Case 3
                        If id2p <> 0 Then S = CDec(.sS.Text) : Iden(7) = True : idensep = idensep & "S-後," Else S = CDec(.pS.Text) : Iden(6) = True : idensep = idensep & "S-先,"
                    Case 4
                        If id2p <> 0 Then C = CDec(.sC.Text) : Iden(9) = True : idensep = idensep & "C-後," Else C = CDec(.pC.Text) : Iden(8) = True : idensep = idensep & "C-先,"
                    Case Else
                        If id2p <> 0 Then D = CDec(.sD.Text) : Iden(11) = True : idensep = idensep & "D-後," Else D = CDec(.pD.Text) : Iden(10) = True : idensep = idensep & "D-先,"
                End Select
                ' The third pick appends its label without a trailing comma, so the finished text
                ' reads like H-後,A-先,D-後.
                Select Case id3
                    Case 0
                        If id3p <> 0 Then H = CDec(.sH.Text) : Iden(1) = True : idensep = idensep & "H-後" Else H = CDec(.pH.Text) : Iden(0) = True : idensep = idensep & "H-先"
                    Case 1
                        If id3p <> 0 Then A = CDec(.sA.Text) : Iden(3) = True : idensep = idensep & "A-後" Else A = CDec(.pA.Text) : Iden(2) = True : idensep = idensep & "A-先"
                    Case 2
                        If id3p <> 0 Then B = CDec(.sB.Text) : Iden(5) = True : idensep = idensep & "B-後" Else B = CDec(.pB.Text) : Iden(4) = True : idensep = idensep & "B-先"
                    Case 3
                        If id3p <> 0 Then S = CDec(.sS.Text) : Iden(7) = True : idensep = idensep & "S-後" Else S = CDec(.pS.Text) : Iden(6) = True : idensep = idensep & "S-先"
                    Case 4
                        If id3p <> 0 Then C = CDec(.sC.Text) : Iden(9) = True : idensep = idensep & "C-後" Else C = CDec(.pC.Text) : Iden(8) = True : idensep = idensep & "C-先"
                    Case Else
                        If id3p <> 0 Then D = CDec(.sD.Text) : Iden(11) = True : idensep = idensep & "D-後" Else D = CDec(.pD.Text) : Iden(10) = True : idensep = idensep & "D-先"
                End Select
            End With
        End If
    End Sub

    'HID計算
    Function HidPow(ByVal H As Integer, ByVal A As Integer, ByVal B As Integer, ByVal C As Integer, ByVal D As Integer, ByVal S As Integer) As String
        Dim P As String
        Dim y(5), n, num As Integer
        ' y holds the six values in the order H, A, B, S, C, D; that order decides which bit each
        ' value contributes below.
        num = 0
        P = "×"
        y(0) = H
        y(1) = A
        y(2) = B
        y(3) = S
        y(4) = C
        y(5) = D

        ' The label depends on parity alone. The tree tests D first, then C, S and B. At each leaf
        ' it chooses between two neighbouring labels by the parity of H and A together, or of A
        ' alone on some leaves. For example, six odd values such as all 31 reach the first label.
        If Odd(D) = True Then
            If Odd(C) = True Then
                If Odd(S) = True Then
                    If Odd(B) = True Then
                        If Odd(H) = True And Odd(A) = True Then P = "悪" Else P = "龍"
                    Else
                        If Odd(H) = True And Odd(A) = True Then P = "龍" Else P = "氷"
                    End If
                Else
                    If Odd(B) = True Then
                        If Odd(H) = True And Odd(A) = True Then P = "氷" Else P = "超"
                    Else
                        If Odd(H) = True And Odd(A) = True Then P = "超" Else P = "電"
                    End If
                End If
            Else
                If Odd(S) = True Then
                    If Odd(B) = True Then
                        If Odd(H) = True And Odd(A) = True Then P = "電" Else P = "草"
                    Else
                        If Odd(A) = True Then P = "草" Else P = "水"
                    End If
                Else
                    If Odd(B) = True Then
                        If Odd(A) = True Then P = "水" Else P = "炎"
                    Else
                        If Odd(A) = True Then P = "炎" Else P = "鋼"
                    End If
                End If
            End If
        Else
            ' With D even, the leaves compare H and A against even instead of odd.
            If Odd(C) = True Then
                If Odd(S) = True Then
                    If Odd(B) = True Then
                        If Odd(A) = True Then P = "鋼" Else P = "霊"
                    Else
                        If Odd(A) = True Then P = "霊" Else P = "虫"
                    End If
                Else
                    If Odd(B) = True Then
                        If Odd(H) = False And Odd(A) = False Then P = "岩" Else P = "虫"
                    Else
                        If Odd(H) = False And Odd(A) = False Then P = "地" Else P = "岩"
                    End If
                End If
            Else
                If Odd(S) = True Then
                    If Odd(B) = True Then
                        If Odd(H) = False And Odd(A) = False Then P = "毒" Else P = "地"
                    Else
                        If Odd(H) = False And Odd(A) = False Then P = "飛" Else P = "毒"
                    End If
                Else
                    If Odd(B) = True Then
                        If Odd(H) = False And Odd(A) = False Then P = "闘" Else P = "飛"
                    Else
                        ' D, C, S and B all even lands here whatever H and A are.
                        P = "闘"
                    End If
                End If
            End If
        End If

        ' Bit n of num is set when y(n) Mod 4 is 2 or 3, that is when bit 1 of the value is set.
        ' num therefore runs from 0 to 63, with H as bit 0 and D as bit 5.
        For n = 0 To 5
            Select Case y(n) Mod 4
                Case 2, 3
                    num = num + Math.Pow(2, n)
            End Select
        Next

        ' Maps num onto 30..70, truncating; y(0) is reused only as scratch here. For example, num
        ' = 63 gives 40 + 30 = 70, and num = 1 gives Int(0.63) + 30 = 30.
        y(0) = Int(num * 40 / 63) + 30
        ' The result is the label followed directly by the number inside parentheses; callers
        ' append it right after the dash-separated values.
        HidPow = "(" + P + y(0).ToString() + ")"

    End Function

    ''' <summary>
    ''' Names the nature of the 32-bit personality value formed from two 16-bit halves.
    ''' </summary>
    Function NatureName(ByVal HID As Integer, ByVal UID As Integer) As String

        Dim nature As Long
        ' HID is the upper and UID the lower half. The product runs in Long so it cannot overflow
        ' Integer, and Mod 25 picks one of 25 names. For example, HID = 1 and UID = 0 give 65536
        ' Mod 25 = 11.
        nature = (HID * 65536L + UID) Mod 25


        ' Cases 0 to 23 are listed; a remainder of 24, or anything unlisted, falls to Case Else.
        Select Case nature
            Case 0
                NatureName = "がんばりや"
            Case 1
                NatureName = "さみしがり"
            Case 2
                NatureName = "ゆうかん"
            Case 3
                NatureName = "いじっぱり"
            Case 4
                NatureName = "やんちゃ"
            Case 5
                NatureName = "ずぶとい"
            Case 6
                NatureName = "すなお"
            Case 7
                NatureName = "のんき"
            Case 8
                NatureName = "わんぱく"
            Case 9
                NatureName = "のうてんき"
            Case 10
                NatureName = "おくびょう"
            Case 11
                NatureName = "せっかち"
            Case 12
                NatureName = "まじめ"
            Case 13
                NatureName = "ようき"
            Case 14
                NatureName = "むじゃき"
            Case 15
                NatureName = "ひかえめ"
            Case 16
                NatureName = "おっとり"
            Case 17
                NatureName = "れいせい"
            Case 18
                NatureName = "てれや"
            Case 19
                NatureName = "うっかりや"
            Case 20
                NatureName = "おだやか"
            Case 21
                NatureName = "おとなしい"
            Case 22
                NatureName = "なまいき"
            Case 23
                NatureName = "しんちょう"
            Case Else
                NatureName = "きまぐれ"
        End Select
    End Function
    '6vボーダーシャイニー判定
    Function GetIfShiny(ByVal a As Integer, ByVal b As Integer, ByVal c As Integer, ByVal d As Integer) As Boolean
        ' XORs the two trainer numbers with the two personality halves; callers pass TID boxes as
        ' a and b, and HID and UID as c and d. A result of 7 or less counts as a hit. For example,
        ' &H1234 Xor 0 Xor &H1234 Xor 5 = 5 gives True.
        If (a Xor b Xor c Xor d) <= 7 Then GetIfShiny = True Else GetIfShiny = False
    End Function


    ''' <summary>
    ''' Scans stat frames only. The lower personality half is fixed by the LID box instead of being
    ''' generated.
    ''' </summary>
    Sub Search1_Click()
        Dim UID, HID, H, A, B, C, D, S, k As Integer
        Dim sep As String

        Dim g, i2, f As Integer
        Dim fr As Integer

        '1F~30000F表示の場合の検索上限という意味不明なエラーが出る不具合解消のため変更(3000で検索が止まってたっぽい)
        Using objWriter As New System.IO.StreamWriter("result1.txt")

        ' Frame bounds are parsed with CDec and narrowed to Integer. Non-numeric text throws
        ' inside the Using block, which still closes the file.
        g = CDec(Form1.FrameSta1.Text)
        f = CDec(Form1.FrameEnd1.Text)

        ' Every scan starts from this fixed state and walks forward, so frame numbers count steps
        ' from it.
        fr = 1440

        k = 0

        HID = 0

        ' The LID box is read as hex because &H is prefixed before CDec parses it; for example,
        ' ABCD becomes 43981. It serves as the lower half in the shiny test and the personality
        ' value.
        UID = CDec("&H" + Form1.LID.Text)

        i2 = 0
        H = 0
        A = 0
        B = 0
        C = 0

        D = 0

        S = 0

        sep = Nothing

        ' Moves g steps ahead. The loop then steps once more before reading, so frame k is the
        ' state after k + 1 steps.
        randomize2(fr, g)

        For k = g To f
            ' DoEvents lets the form repaint and show the progress title during long scans; other
            ' control events can also run while the loop is still going.
            System.Windows.Forms.Application.DoEvents()

            ' The title shows percent done and the hit count. For example, g = 100 and f = 300 at
            ' k = 150 give Int(50 × 100 / 200) = 25%.
            Form1.Text = "計算中:" + Int((k - g) * 100 / (f - g)).ToString() + "%(候補:" + i2.ToString + ")"

            randomize(fr)
            ' GetEggData takes fr ByVal, so only the step above moves the scan. The frame's values
            ' come back in HID, H to S and sep.
            GetEggData(fr, HID, H, A, B, C, D, S, sep)

            ' Only frames whose six values pass the Form1 ranges are written; the checkboxes below
            ' only choose filtering and line format.
            If IfEVs(H, A, B, C, D, S) = True Then

                If Form1.Parents.Checked = True Then
                    ' With Nature2 checked, the LID box supplies the lower half, so the full
                    ' personality value, nature and shiny test become available.
                    If Form1.Nature2.Checked = True Then
                        ' With Shiny2 checked, only shiny frames are written, each ending in a
                        ' star. With it unchecked, every frame is written and the shiny ones are
                        ' starred.
                        If Form1.Shiny2.Checked = True Then
                            If GetIfShiny(CDec(Form1.TID3.Text), CDec(Form1.TID4.Text), HID, UID) = True Then
                                i2 = i2 + 1
                                objWriter.WriteLine(k.ToString() + "F" + vbTab + "性格値:" + "0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + NatureName(HID, UID) + vbTab & "遺伝:" & sep & vbTab + "個体値:" + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S) + vbTab + "★")
                            End If
                        Else
                            If GetIfShiny(CDec(Form1.TID3.Text), CDec(Form1.TID4.Text), HID, UID) = True Then
                                i2 = i2 + 1
                                objWriter.WriteLine(k.ToString() + "F" + vbTab + "性格値:" + "0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + NatureName(HID, UID) + vbTab & "遺伝:" & sep & vbTab + "個体値:" + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S) + vbTab + "★")
                            Else
                                i2 = i2 + 1
                                objWriter.WriteLine(k.ToString() + "F" + vbTab + "性格値:" + "0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + NatureName(HID, UID) + vbTab & "遺伝:" & sep & vbTab + "個体値:" + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                            End If
                        End If
                    Else
                        ' Without Nature2 the lower half is unknown, so only HID is printed, and
                        ' no nature or shiny test is made.
                        i2 = i2 + 1
                        objWriter.WriteLine(k.ToString() + "F" + vbTab + "性格値上位16bit:" + "0x" + Hex(HID) + vbTab & "遺伝:" & sep & vbTab + "個体値:" + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))

                    End If
                Else
                    ' With Parents off, no inheritance was applied, so the inheritance column is
                    ' left out.
                    i2 = i2 + 1
                    objWriter.WriteLine(k.ToString() + "F" + vbTab + "性格値上位16bit:" + "0x" + Hex(HID) + vbTab + "個体値:" + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                End If

            End If
        Next k

        End Using

        ' Restores the title that the progress text replaced.
        Form1.Text = "RS Egg Calculator"


        ' Runs after End Using has flushed and closed the file. The relative name resolves against
        ' the current directory.
        System.Diagnostics.Process.Start("result1.txt")

    End Sub
    ''' <summary>
    ''' Scans egg frames only. The upper personality half is fixed by the HID box.
    ''' </summary>
    Sub Search2_Click()
        Dim k, e, s As Integer
        Dim G As Integer
        Dim fr As Integer
        Dim sum, UID, HID As Integer
        Using objWriter As New System.IO.StreamWriter("result2.txt")


        s = CDec(Form1.FrameSta2.Text)
        e = CDec(Form1.FrameEnd2.Text)

        ' Same fixed start state as the other scans; the frame range comes from the second pair of
        ' boxes.
        fr = 1440

        k = 0
        G = 0
        sum = 0

        ' As in Search1_Click, frame k is the state after k + 1 steps from 1440.
        randomize2(fr, s)
        ' Here the HID box is the upper half in hex, so the personality value is HID * 65536 + UID.
        HID = CDec("&H" + Form1.HID.Text)

        For k = s To e
            System.Windows.Forms.Application.DoEvents()

            Form1.Text = "計算中:" + Int((k - s) * 100 / (e - s)).ToString() + "%(候補:" + sum.ToString() + ")"

            ' IfEgg takes fr ByVal, so the scan advances only here, and each frame's roll reads 18
            ' steps ahead of it.
            randomize(fr)
            ' G always receives this frame's roll, while UID changes only on a hit, so every test
            ' below sees this frame's lower half.
            If IfEgg(fr, G, UID) = True Then
                ' With Shiny checked, only shiny frames reach the nature and ability filters, and
                ' every line written carries a star.
                If Form1.Shiny.Checked = True Then

                    If GetIfShiny(CDec(Form1.TID1.Text), CDec(Form1.TID2.Text), HID, UID) = True Then
                        If Form1.Nature.Checked = True Then
                            ' The nature must match by exact text against the name NatureName
                            ' returns.
                            If Form1.AimNature.Text = NatureName(HID, UID) Then
                                If Form1.AimTokusei.Checked = True Then
                                    ' The ability slot is bit 0 of UID plus one, so 1 or 2. The
                                    ' box text is compared with that number through VB's loose
                                    ' String-to-number conversion, so text 2 matches an odd UID,
                                    ' and non-numeric text throws.
                                    If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                        ' The gender value written is the low byte of UID, from 0
                                        ' to 255.
                                        objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値:0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + Form1.AimNature.Text + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString() + vbTab + "★")
                                        sum = sum + 1
                                    End If
                                Else
                                    objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値:0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + Form1.AimNature.Text + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString() + vbTab + "★")
                                    sum = sum + 1
                                End If
                            End If
                        Else
                            If Form1.AimTokusei.Checked = True Then
                                If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                    objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値:0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + NatureName(HID, UID) + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString() + vbTab + "★")
                                    sum = sum + 1
                                End If
                            Else
                                objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値:0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + NatureName(HID, UID) + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString() + vbTab + "★")
                                sum = sum + 1
                            End If

                        End If
                    End If
                Else
                    ' Shiny not required: shiny frames still go through the same filters and get a
                    ' star, and the rest are handled in the Else below without one.
                    If GetIfShiny(CDec(Form1.TID1.Text), CDec(Form1.TID2.Text), HID, UID) = True Then
                        If Form1.Nature.Checked = True Then
                            If Form1.AimNature.Text = NatureName(HID, UID) Then
                                If Form1.AimTokusei.Checked = True Then
                                    If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                        objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値:0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + Form1.AimNature.Text + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString() + vbTab + "★")
                                        sum = sum + 1
                                    End If
                                Else
                                    objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値:0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + Form1.AimNature.Text + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString() + vbTab + "★")
                                    sum = sum + 1
                                End If
                            End If
                        Else
                            If Form1.AimTokusei.Checked = True Then
                                If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                    objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値:0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + NatureName(HID, UID) + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString() + vbTab + "★")
                                    sum = sum + 1
                                End If
                            Else
                                objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値:0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + NatureName(HID, UID) + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString() + vbTab + "★")
                                sum = sum + 1
                            End If

                        End If
                    Else
                        ' Non-shiny frames get the same nature and ability filters, with no star.
                        If Form1.Nature.Checked = True Then
                            If Form1.AimNature.Text = NatureName(HID, UID) Then
                                If Form1.AimTokusei.Checked = True Then
                                    If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                        objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値:0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + Form1.AimNature.Text + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString())
                                        sum = sum + 1
                                    End If
                                Else
                                    objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値:0x" + Hex(HID * 65536L + UID) + vbTab + "性格:" + Form1.AimNature.Text + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString())
                                    sum = sum + 1
                                End If
                            End If
                        Else
                            ' With no nature filter, these lines show UID alone instead of the
                            ' full personality value.
                            If Form1.AimTokusei.Checked = True Then
                                If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                    objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値下位16bit:0x" + Hex(UID) + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString())
                                    sum = sum + 1
                                End If
                            Else
                                objWriter.WriteLine(k.ToString() & "F" & vbTab & "生成判定値:" + G.ToString() + vbTab & "性格値下位16bit:0x" + Hex(UID) + vbTab + "特性:" + ((UID And 1) + 1).ToString() + vbTab + "性別値:" + (UID And &HFF).ToString())
                                sum = sum + 1
                            End If
                        End If
                    End If
                End If


            End If

        Next k

        End Using


        ' Restores the title that the progress text replaced.
        Form1.Text = "RS Egg Calculator"

        ' Opened only after End Using has closed the file.
        System.Diagnostics.Process.Start("result2.txt")
    End Sub

    ''' <summary>
    ''' The twelve parent boxes are read by GetEggData only while Parents is checked, so they are
    ''' editable only then.
    ''' </summary>
    Sub Parents_CheckedChanged()
        If Form1.Parents.Checked() = True Then
            Form1.pH.Enabled = True
            Form1.pA.Enabled = True
            Form1.pB.Enabled = True
            Form1.pC.Enabled = True
            Form1.pD.Enabled = True
            Form1.pS.Enabled = True
            Form1.sH.Enabled = True
            Form1.sA.Enabled = True
            Form1.sB.Enabled = True
            Form1.sC.Enabled = True
            Form1.sD.Enabled = True
            Form1.sS.Enabled = True

        Else
            Form1.pH.Enabled = False
            Form1.pA.Enabled = False
            Form1.pB.Enabled = False
            Form1.pC.Enabled = False
            Form1.pD.Enabled = False
            Form1.pS.Enabled = False
            Form1.sH.Enabled = False
            Form1.sA.Enabled = False
            Form1.sB.Enabled = False
            Form1.sC.Enabled = False
            Form1.sD.Enabled = False
            Form1.sS.Enabled = False

        End If
    End Sub

    Sub Nature_CheckedChanged()
        ' The searches read AimNature only when Nature is checked.
        If Form1.Nature.Checked() = True Then
            Form1.AimNature.Enabled = True
        Else
            Form1.AimNature.Enabled = False
        End If
    End Sub

    Sub Nature2_CheckedChanged()
        ' LID, TID3, TID4 and Shiny2 feed only the Nature2 branch of Search1_Click, so their
        ' enabled state follows it.
        If Form1.Nature2.Checked() = True Then
            Form1.LID.Enabled = True
            Form1.TID3.Enabled = True
            Form1.TID4.Enabled = True
            Form1.Shiny2.Enabled = True
        Else
            Form1.LID.Enabled = False
            Form1.TID3.Enabled = False
            Form1.TID4.Enabled = False
            Form1.Shiny2.Enabled = False
        End If
    End Sub

    Sub AimTokusei_CheckedChanged()
        ' Tokusei is compared only when AimTokusei is checked.
        If Form1.AimTokusei.Checked() = True Then
            Form1.Tokusei.Enabled = True
        Else
            Form1.Tokusei.Enabled = False
        End If
    End Sub

    Sub Sametime_CheckedChanged()
        ' The combined search needs inheritance and takes the lower half from the egg frame.
        ' Parents is therefore forced on, and the LID and HID boxes, which supply a fixed half in
        ' the single searches, are disabled. Unchecking re-enables them but leaves Parents
        ' checked.
        If Form1.Sametime.Checked() = True Then
            Form1.Parents.Checked() = True
            Form1.Natural.Checked() = False
            Form1.Parents.Enabled() = True
            Form1.Natural.Enabled() = False
            Form1.Nature2.Enabled() = False
            Form1.LID.Enabled() = False
            Form1.HID.Enabled() = False
        Else
            Form1.Natural.Enabled() = True
            Form1.Nature2.Enabled() = True
            Form1.LID.Enabled() = True
            Form1.HID.Enabled() = True
        End If
    End Sub

    Sub Search3_Click()
        ' Runs the combined search only when Sametime is checked; otherwise it shows a message and
        ' does nothing else.
        If Form1.Sametime.Checked() = False Then
            MessageBox.Show("'1.2.を同時に検索する'にチェックをつけてください。", "エラー")
        Else
            Search_Sametime()
        End If
    End Sub

    ''' <summary>
    ''' Joins both scans: every stat frame that passes the ranges is paired with every egg frame
    ''' that yields an egg.
    ''' </summary>
    Sub Search_Sametime()
        Dim UID, HID, H, A, B, C, D, S, k, gen As Integer
        Dim sep As String

        Dim g, i2, f As Integer
        Dim fr, fr2 As Integer

        '1F~30000F表示の場合の検索上限という意味不明なエラーが出る不具合解消のため変更(3000で検索が止まってたっぽい)
        Using objWriter As New System.IO.StreamWriter("result3.txt")

        ' Stat frames come from the first pair of boxes and egg frames from the second; both count
        ' from the same start state 1440.
        g = CDec(Form1.FrameSta1.Text)
        f = CDec(Form1.FrameEnd1.Text)

        Dim g2 As Integer
        g2 = CDec(Form1.FrameSta2.Text)
        Dim f2 As Integer
        f2 = CDec(Form1.FrameEnd2.Text)

        fr = 1440
        k = 0

        UID = 0
        gen = 0
        HID = 0

        i2 = 0
        H = 0
        A = 0
        B = 0
        C = 0

        D = 0

        S = 0

        sep = Nothing

        ' As in Search1_Click, stat frame k is the state after k + 1 steps.
        randomize2(fr, g)

        For k = g To f
            System.Windows.Forms.Application.DoEvents()


            ' Progress counts only outer frames, so the percentage stalls while a long inner scan
            ' runs.
            Form1.Text = "計算中:" + Int(((k - g) * 100 / (f - g))).ToString() + "%(候補:" + i2.ToString + ")"

            randomize(fr)
            ' HID, the six values and the inheritance text come from the stat frame and stay fixed
            ' for the whole inner scan.
            GetEggData(fr, HID, H, A, B, C, D, S, sep)

            ' fr2 restarts at 1440 for each stat frame because the inner loop moves it forward.
            ' Without this, a later matching stat frame would scan egg frames from where the
            ' previous one stopped.
            fr2 = 1440

            '各遺伝のステータスが一致するかを確認 

            If IfEVs(H, A, B, C, D, S) = True Then
                ' The inner scan is rebuilt for every stat frame that passes, so work grows as
                ' matches × egg range. Egg frame k2 is the state after k2 + 1 steps.
                randomize2(fr2, g2)
                Dim k2 As Integer

                For k2 = g2 To f2

                    System.Windows.Forms.Application.DoEvents()

                    ' Steps the inner state once per egg frame; IfEgg reads ahead on its own copy.
                    randomize(fr2)

                    ' HID is the upper half from the stat frame and UID the lower half from the
                    ' egg frame.
                    If IfEgg(fr2, gen, UID) = True Then
                        ' With Shiny checked, only pairs whose joined personality value passes
                        ' GetIfShiny are written, each tagged ※色違い.
                        If Form1.Shiny.Checked = True Then
                            If GetIfShiny(CDec(Form1.TID1.Text), CDec(Form1.TID2.Text), HID, UID) = True Then
                                If Form1.Nature.Checked = True Then
                                    If Form1.AimNature.Text = NatureName(HID, UID) Then
                                        If Form1.AimTokusei.Checked = True Then
                                            ' Each hit is written as a block: candidate number,
                                            ' both frames, inheritance, values with HidPow,
                                            ' personality value, nature, ability and gender value,
                                            ' then a blank line.
                                            If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                                i2 = i2 + 1
                                                objWriter.WriteLine("候補" + i2.ToString())
                                                objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                                objWriter.WriteLine("遺伝 : " + sep)
                                                objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                                objWriter.WriteLine("性格値 : 0x" + Hex(HID * 65536L + UID) + " ※色違い")
                                                objWriter.WriteLine("性格 : " + Form1.AimNature.Text)
                                                ' With the ability filter on, the box text is
                                                ' echoed; elsewhere the computed slot is printed.
                                                objWriter.WriteLine("特性 : " + Form1.Tokusei.Text)
                                                objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                                objWriter.WriteLine()
                                            End If
                                        Else
                                            i2 = i2 + 1
                                            objWriter.WriteLine("候補" + i2.ToString())
                                            objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                            objWriter.WriteLine("遺伝 : " + sep)
                                            objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                            objWriter.WriteLine("性格値 : 0x" + Hex(HID * 65536L + UID) + " ※色違い")
                                            objWriter.WriteLine("性格 : " + Form1.AimNature.Text)
                                            objWriter.WriteLine("特性 : " + ((UID And 1) + 1).ToString)
                                            objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                            objWriter.WriteLine()
                                        End If
                                    End If
                                Else
                                    If Form1.AimTokusei.Checked = True Then
                                        If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                            i2 = i2 + 1
                                            objWriter.WriteLine("候補" + i2.ToString())
                                            objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                            objWriter.WriteLine("遺伝 : " + sep)
                                            objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                            objWriter.WriteLine("性格値 : 0x" + Hex(HID * 65536L + UID) + " ※色違い")
                                            objWriter.WriteLine("性格 : " + NatureName(HID, UID))
                                            objWriter.WriteLine("特性 : " + Form1.Tokusei.Text)
                                            objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                            objWriter.WriteLine()
                                        End If
                                    Else
                                        i2 = i2 + 1
                                        objWriter.WriteLine("候補" + i2.ToString())
                                        objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                        objWriter.WriteLine("遺伝 : " + sep)
                                        objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                        objWriter.WriteLine("性格値 : 0x" + Hex(HID * 65536L + UID) + " ※色違い")
                                        objWriter.WriteLine("性格 : " + NatureName(HID, UID))
                                        objWriter.WriteLine("特性 : " + ((UID And 1) + 1).ToString)
                                        objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                        objWriter.WriteLine()

                                    End If
                                End If
                            End If
                        Else
                            ' Shiny not required: shiny pairs are still tagged, and the Else below
                            ' writes non-shiny pairs without the tag.
                            If GetIfShiny(CDec(Form1.TID1.Text), CDec(Form1.TID2.Text), HID, UID) = True Then
                                If Form1.Nature.Checked = True Then
                                    If Form1.AimNature.Text = NatureName(HID, UID) Then
                                        If Form1.AimTokusei.Checked = True Then
                                            If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                                i2 = i2 + 1
                                                objWriter.WriteLine("候補" + i2.ToString())
                                                objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                                objWriter.WriteLine("遺伝 : " + sep)
                                                objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                                objWriter.WriteLine("性格値 : 0x" + Hex(HID * 65536L + UID) + " ※色違い")
                                                objWriter.WriteLine("性格 : " + Form1.AimNature.Text)
                                                objWriter.WriteLine("特性 : " + Form1.Tokusei.Text)
                                                objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                                objWriter.WriteLine()
                                            End If
                                        Else
                                            i2 = i2 + 1
                                            objWriter.WriteLine("候補" + i2.ToString())
                                            objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                            objWriter.WriteLine("遺伝 : " + sep)
                                            objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                            objWriter.WriteLine("性格値 : 0x" + Hex(HID * 65536L + UID) + " ※色違い")
                                            objWriter.WriteLine("性格 : " + Form1.AimNature.Text)
                                            objWriter.WriteLine("特性 : " + ((UID And 1) + 1).ToString)
                                            objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                            objWriter.WriteLine()
                                        End If
                                    End If
                                Else
                                    If Form1.AimTokusei.Checked = True Then
                                        If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                            i2 = i2 + 1
                                            objWriter.WriteLine("候補" + i2.ToString())
                                            objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                            objWriter.WriteLine("遺伝 : " + sep)
                                            objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                            objWriter.WriteLine("性格値 : 0x" + Hex(HID * 65536L + UID) + " ※色違い")
                                            objWriter.WriteLine("性格 : " + NatureName(HID, UID))
                                            objWriter.WriteLine("特性 : " + Form1.Tokusei.Text)
                                            objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                            objWriter.WriteLine()
                                        End If
                                    Else
                                        i2 = i2 + 1
                                        objWriter.WriteLine("候補" + i2.ToString())
                                        objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                        objWriter.WriteLine("遺伝 : " + sep)
                                        objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                        objWriter.WriteLine("性格値 : 0x" + Hex(HID * 65536L + UID) + " ※色違い")
                                        objWriter.WriteLine("性格 : " + NatureName(HID, UID))
                                        objWriter.WriteLine("特性 : " + ((UID And 1) + 1).ToString)
                                        objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                        objWriter.WriteLine()

                                    End If
                                End If
                            Else
                                ' Non-shiny pairs use the same filters and block layout, but the
                                ' personality line has no tag.
                                If Form1.Nature.Checked = True Then
                                    If Form1.AimNature.Text = NatureName(HID, UID) Then
                                        If Form1.AimTokusei.Checked = True Then
                                            If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                                i2 = i2 + 1
                                                objWriter.WriteLine("候補" + i2.ToString())
                                                objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                                objWriter.WriteLine("遺伝 : " + sep)
                                                objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                                objWriter.WriteLine("性格値 : " + "0x" + Hex(HID * 65536L + UID))
                                                objWriter.WriteLine("性格 : " + Form1.AimNature.Text)
                                                objWriter.WriteLine("特性 : " + Form1.Tokusei.Text)
                                                objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                                objWriter.WriteLine()
                                            End If
                                        Else
                                            i2 = i2 + 1
                                            objWriter.WriteLine("候補" + i2.ToString())
                                            objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                            objWriter.WriteLine("遺伝 : " + sep)
                                            objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                            objWriter.WriteLine("性格値 : " + "0x" + Hex(HID * 65536L + UID))
                                            objWriter.WriteLine("性格 : " + Form1.AimNature.Text)
                                            objWriter.WriteLine("特性 : " + ((UID And 1) + 1).ToString)
                                            objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                            objWriter.WriteLine()
                                        End If
                                    End If
                                Else
                                    If Form1.AimTokusei.Checked = True Then
                                        If Form1.Tokusei.Text = (UID And 1) + 1 Then
                                            i2 = i2 + 1
                                            objWriter.WriteLine("候補" + i2.ToString())
                                            objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                            objWriter.WriteLine("遺伝 : " + sep)
                                            objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                            objWriter.WriteLine("性格値 : " + "0x" + Hex(HID * 65536L + UID))
                                            objWriter.WriteLine("性格 : " + NatureName(HID, UID))
                                            objWriter.WriteLine("特性 : " + Form1.Tokusei.Text)
                                            objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                            objWriter.WriteLine()
                                        End If
                                    Else
                                        i2 = i2 + 1
                                        objWriter.WriteLine("候補" + i2.ToString())
                                        objWriter.WriteLine(k.ToString() + "F / " + k2.ToString() + "F")
                                        objWriter.WriteLine("遺伝 : " + sep)
                                        objWriter.WriteLine("個体値 : " + H.ToString() + "-" + A.ToString() + "-" + B.ToString() + "-" + C.ToString() + "-" + D.ToString() + "-" + S.ToString() + HidPow(H, A, B, C, D, S))
                                        objWriter.WriteLine("性格値 : " + "0x" + Hex(HID * 65536L + UID))
                                        objWriter.WriteLine("性格 : " + NatureName(HID, UID))
                                        objWriter.WriteLine("特性 : " + ((UID And 1) + 1).ToString)
                                        objWriter.WriteLine("性別値 : " + (UID And &HFF).ToString())
                                        objWriter.WriteLine()
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next k2
            End If

        Next k

        End Using

        ' Restores the title that the progress text replaced.
        Form1.Text = "RS Egg Calculator"

        ' Opened only after End Using has closed the file.
        System.Diagnostics.Process.Start("result3.txt")
    End Sub
End Class
