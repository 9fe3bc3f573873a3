''' <summary>
''' Each job through the form that Codes reads: the default instance Form1, shown, its boxes set
''' and its button clicked, as the program joins them.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' Disposes the previous default instance, so that every test starts from the designer's values.
    ''' </summary>
    Private Shared Function NewForm() As rsegg.Form1
        rsegg.My.MyProject.Forms.Form1 = Nothing
        ' Reading the property after it was set to Nothing creates a new default instance, so Show
        ' and the Return below reach the same fresh form.
        rsegg.My.MyProject.Forms.Form1.Show()
        Return rsegg.My.MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' Every search ends in Process.Start of its result file, which Mono 6.8 cannot open.
    ''' </summary>
    Private Shared Function Search(ByVal button As Button, ByVal file As String) As String()
        ' Deleting first means the read below sees only lines written by this click, never a file
        ' left by an earlier test.
        System.IO.File.Delete(file)
        ' PerformClick raises Click on this thread, so the exception from Process.Start reaches
        ' Assert.Throws here; a search that ends without it fails the test.
        Assert.Throws(Of System.ComponentModel.Win32Exception)(Sub() button.PerformClick())
        Return System.IO.File.ReadAllLines(file)
    End Function

    <Fact>
    Public Sub Search1WritesNaturalRowsWithinTheRanges()
        Dim f = NewForm()
        ' The rows run from 0F to 3F, so the end frame is included.
        f.FrameEnd1.Text = "3"
        Assert.Equal({"0F" & vbTab & "性格値上位16bit:0x15B6" & vbTab & "個体値:24-11-30-17-6-27(霊59)",
                      "1F" & vbTab & "性格値上位16bit:0x163B" & vbTab & "個体値:27-17-6-29-14-24(岩53)",
                      "2F" & vbTab & "性格値上位16bit:0xF978" & vbTab & "個体値:24-29-14-31-9-2(電47)",
                      "3F" & vbTab & "性格値上位16bit:0x9A3B" & vbTab & "個体値:2-31-9-22-22-7(地67)"}, Search(f.Search1, "result1.txt"))

        ' Only the row whose first value, 27, reaches 25 is kept; frames 0, 2 and 3 start with 24,
        ' 24 and 2.
        f.Hmin.Text = "25"
        Assert.Equal({"1F" & vbTab & "性格値上位16bit:0x163B" & vbTab & "個体値:27-17-6-29-14-24(岩53)"}, Search(f.Search1, "result1.txt"))
    End Sub

    <Fact>
    Public Sub Search1WritesInheritedValuesFromTheParents()
        Dim f = NewForm()
        f.Parents.Checked = True
        f.FrameEnd1.Text = "1"
        Dim i As Integer
        For Each box In {f.pH, f.pA, f.pB, f.pC, f.pD, f.pS, f.sH, f.sA, f.sB, f.sC, f.sD, f.sS}
            ' The p boxes get 1 to 6 and the s boxes get 11 to 16, for example i = 6 gives 11 for
            ' sH.
            box.Text = If(i < 6, i + 1, i + 5).ToString()
            i += 1
        Next
        ' Each inherited stat takes its parent's box: 後 reads the s boxes and 先 the p boxes, so
        ' 1F's H-後 gives 11 from sH and B-先 gives 3 from pB; the other stats keep the natural
        ' values from the first test.
        Assert.Equal({"0F" & vbTab & "性格値上位16bit:0x15B6" & vbTab & "遺伝:H-後,S-後,A-後" & vbTab & "個体値:11-12-30-17-6-16(岩53)",
                      "1F" & vbTab & "性格値上位16bit:0x163B" & vbTab & "遺伝:S-後,H-後,B-先" & vbTab & "個体値:11-17-3-29-14-16(虫53)"}, Search(f.Search1, "result1.txt"))
    End Sub

    <Fact>
    Public Sub Search1WritesTheFullPersonalityValueAndMarksShinyRows()
        Dim f = NewForm()
        f.Parents.Checked = True
        f.Nature2.Checked = True
        f.FrameEnd1.Text = "2"
        f.LID.Text = "1234"
        f.TID3.Text = "1039"
        ' The parent boxes keep the designer's values, which show as 31 for each inherited stat;
        ' 1039 is 0x040F, the Xor of 1F's halves 0x163B and 0x1234, which is why only 1F is
        ' marked.
        Dim shiny = "1F" & vbTab & "性格値:0x163B1234" & vbTab & "性格:せっかち" & vbTab & "遺伝:S-後,H-後,B-先" & vbTab & "個体値:31-17-31-29-14-31(鋼58)" & vbTab & "★"
        Assert.Equal({"0F" & vbTab & "性格値:0x15B61234" & vbTab & "性格:しんちょう" & vbTab & "遺伝:H-後,S-後,A-後" & vbTab & "個体値:31-31-30-17-6-31(霊59)",
                      shiny,
                      "2F" & vbTab & "性格値:0xF9781234" & vbTab & "性格:むじゃき" & vbTab & "遺伝:C-後,A-先,B-後" & vbTab & "個体値:24-31-31-31-9-2(超49)"}, Search(f.Search1, "result1.txt"))

        f.Shiny2.Checked = True
        ' With Shiny2 checked only the marked row is written.
        Assert.Equal({shiny}, Search(f.Search1, "result1.txt"))
    End Sub

    <Fact>
    Public Sub Search1SkipsAStepWithMethod()
        Dim f = NewForm()
        f.method.Checked = True
        f.FrameEnd1.Text = "0"
        ' The first three values match natural 0F (24-11-30), while the last three, 29-14-24,
        ' match natural 1F's last three, so the second half is read one random step later.
        Assert.Equal({"0F" & vbTab & "性格値上位16bit:0x15B6" & vbTab & "個体値:24-11-30-29-14-24(岩54)"}, Search(f.Search1, "result1.txt"))
    End Sub

    <Fact>
    Public Sub Search2WritesTheEggsOfTheFriendshipLevel()
        Dim f = NewForm()
        f.Friendship.Text = "まずまず"
        f.FrameEnd2.Text = "3"
        Assert.Equal({"0F" & vbTab & "生成判定値:23" & vbTab & "性格値下位16bit:0x1298" & vbTab & "特性:1" & vbTab & "性別値:152",
                      "1F" & vbTab & "生成判定値:7" & vbTab & "性格値下位16bit:0x421E" & vbTab & "特性:1" & vbTab & "性別値:30",
                      "2F" & vbTab & "生成判定値:26" & vbTab & "性格値下位16bit:0x355F" & vbTab & "特性:2" & vbTab & "性別値:95",
                      "3F" & vbTab & "生成判定値:21" & vbTab & "性格値下位16bit:0xC298" & vbTab & "特性:1" & vbTab & "性別値:152"}, Search(f.Search2, "result2.txt"))
    End Sub

    <Fact>
    Public Sub Search2KeepsOnlyTheChosenNatureAndAbility()
        Dim f = NewForm()
        f.Friendship.Text = "まずまず"
        f.FrameSta2.Text = "30"
        f.FrameEnd2.Text = "40"
        f.Nature.Checked = True
        f.AimNature.Text = "ようき"
        f.AimTokusei.Checked = True
        f.Tokusei.Text = "2"
        ' Only 36F passes both filters: 0xFFFFB449 is 4294947913, which leaves 13 mod 25, the
        ' index that NatureName maps to ようき.
        Assert.Equal({"36F" & vbTab & "生成判定値:8" & vbTab & "性格値:0xFFFFB449" & vbTab & "性格:ようき" & vbTab & "特性:2" & vbTab & "性別値:73"}, Search(f.Search2, "result2.txt"))
    End Sub

    <Fact>
    Public Sub Search2NamesTheNatureOfEachShinyRowsOwnValue()
        ' 0xFFFF Xor 0xBDE1 (48609) Xor 0x421E, frame 1's lower half, is 0. The box stays on さみしがり.
        Dim f = NewForm()
        f.FrameEnd2.Text = "5"
        f.TID1.Text = "48609"
        f.Shiny.Checked = True
        ' 0xFFFF421E is 4294918686, which leaves 11 mod 25, as NatureName(1, 0) does (65536 mod 25
        ' = 11), so the label comes from the row's value.
        Dim shiny = "1F" & vbTab & "生成判定値:7" & vbTab & "性格値:0xFFFF421E" & vbTab & "性格:せっかち" & vbTab & "特性:1" & vbTab & "性別値:30" & vbTab & "★"
        Assert.Equal({shiny}, Search(f.Search2, "result2.txt"))

        f.Shiny.Checked = False
        ' With the designer's friendship, frames 1 and 5 pass with check values 7 and 4, while
        ' frames 0, 2 and 3 (23, 26 and 21 in the first Search2 test) do not; the shiny row keeps
        ' its full value and mark.
        Assert.Equal({shiny, "5F" & vbTab & "生成判定値:4" & vbTab & "性格値下位16bit:0xC49E" & vbTab & "特性:1" & vbTab & "性別値:158"}, Search(f.Search2, "result2.txt"))
    End Sub

    <Fact>
    Public Sub Search3WritesOneBlockACandidate()
        Dim f = NewForm()
        f.Sametime.Checked = True
        f.FrameEnd1.Text = "0"
        f.FrameSta2.Text = "1"
        f.FrameEnd2.Text = "1"
        ' The block joins frame 0 of Search1 with frame 1 of Search2: its value takes 0x15B6 from
        ' 0F and 0x421E from 1F, and an empty line closes it.
        Assert.Equal({"候補1", "0F / 1F", "遺伝 : H-後,S-後,A-後", "個体値 : 31-31-30-17-6-31(霊59)", "性格値 : 0x15B6421E", "性格 : むじゃき", "特性 : 1", "性別値 : 30", ""}, Search(f.Search3, "result3.txt"))
    End Sub

    <Fact>
    Public Sub Search3WithoutSametimeShowsTheErrorAndSearchesNothing()
        Dim f = NewForm()
        ' Deleting first lets the last assert show that this click wrote nothing.
        System.IO.File.Delete("result3.txt")
        Dim captions As New List(Of String)
        Dim closer As New Timer With {.Interval = 200}
        ' The ticks run inside the dialog's modal loop, so each open form other than f is recorded
        ' and closed, and PerformClick can return.
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(o) o IsNot f).ToList()
                                        captions.Add(box.Text)
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        f.Search3.PerformClick()
        closer.Stop()
        ' Exactly one dialog appears and no exception is thrown, since the search never reaches
        ' Process.Start.
        Assert.Equal({"エラー"}, captions)
        Assert.False(System.IO.File.Exists("result3.txt"))
    End Sub

    <Fact>
    Public Sub OptionBoxesEnableTheInputsTheyGovern()
        Dim f = NewForm()
        Dim parentBoxes = {f.pH, f.pA, f.pB, f.pC, f.pD, f.pS, f.sH, f.sA, f.sB, f.sC, f.sD, f.sS}
        Assert.All(parentBoxes, Sub(b) Assert.False(b.Enabled))
        f.Parents.Checked = True
        Assert.All(parentBoxes, Sub(b) Assert.True(b.Enabled))
        ' Checking Natural disables the parent boxes again.
        f.Natural.Checked = True
        Assert.All(parentBoxes, Sub(b) Assert.False(b.Enabled))

        f.Nature.Checked = True
        Assert.True(f.AimNature.Enabled)
        f.Nature.Checked = False
        Assert.False(f.AimNature.Enabled)

        f.Nature2.Checked = True
        Assert.All(New Control() {f.LID, f.TID3, f.TID4, f.Shiny2}, Sub(c) Assert.True(c.Enabled))
        f.Nature2.Checked = False
        Assert.All(New Control() {f.LID, f.TID3, f.TID4, f.Shiny2}, Sub(c) Assert.False(c.Enabled))

        f.AimTokusei.Checked = True
        Assert.True(f.Tokusei.Enabled)
        f.AimTokusei.Checked = False
        Assert.False(f.Tokusei.Enabled)

        f.Sametime.Checked = True
        ' Sametime checks Parents for itself, and unchecking Sametime leaves Parents checked.
        Assert.True(f.Parents.Checked)
        Assert.All(New Control() {f.Natural, f.Nature2, f.LID, f.HID}, Sub(c) Assert.False(c.Enabled))
        f.Sametime.Checked = False
        Assert.True(f.Parents.Checked)
        Assert.All(New Control() {f.Natural, f.Nature2, f.LID, f.HID}, Sub(c) Assert.True(c.Enabled))
    End Sub

    <Fact>
    Public Sub EnteringAnInputBoxSelectsItsText()
        Dim f = NewForm()
        f.Parents.Checked = True
        ' These enable the parent and ID boxes that start disabled, so every box in the loop can
        ' take focus.
        f.Nature2.Checked = True
        Dim boxes = f.Controls.OfType(Of GroupBox)().SelectMany(Function(g) g.Controls.OfType(Of TextBox)()).ToList()
        Assert.Equal(34, boxes.Count)
        For Each box In boxes
            box.Text = "123"
            ' Clearing the selection first means only entering the box can select the three
            ' characters.
            box.Select(0, 0)
            f.ActiveControl = box
            ' The box name identifies which box failed.
            Assert.True(box.SelectionLength = 3, box.Name)
        Next
    End Sub
End Class
