<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Exercises the score-calculator form by setting its list boxes, check boxes and button in code
''' and reading back its text boxes and picture boxes. The tests run one at a time because
''' FifthMeldIsRefused treats any other open form in Application.OpenForms as its dialog, so a form
''' opened by a parallel test could be picked up instead.
''' </summary>
Public Class 得点計算君Tests

    Private Shared Function L(f As Form, name As String) As ListBox
        ' Searches child containers too and takes the first match; a wrong name makes the empty
        ' result array throw rather than return Nothing.
        Return DirectCast(f.Controls.Find(name, True)(0), ListBox)
    End Function

    Private Shared Function T(f As Form, name As String) As String
        Return f.Controls.Find(name, True)(0).Text
    End Function

    Private Shared Function Open() As 得点計算君
        ' The form is shown because a child control's Visible only reads True once its parent form
        ' is visible, and several tests assert on Visible.
        Dim f As New 得点計算君
        f.Show()
        Return f
    End Function

    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' Reflection reaches the protected On* method so the control raises its event exactly as
        ' user input would, running the form's handlers synchronously before the next assert.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Private Shared Sub MoveOver(lb As ListBox, index As Integer)
        ' The point sits 2 pixels inside the item's rectangle, so the list box's hit test maps the
        ' move to that item and not its neighbour.
        Dim r As Rectangle = lb.GetItemRectangle(index)
        Raise(lb, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, r.X + 2, r.Y + 2, 0))
    End Sub

    ''' <summary>Which of PictureBox1 to 4 are visible with a picture, e.g. "14".</summary>
    Private Shared Function Shown(f As Form) As String
        ' Digits are appended in order 1 to 4, so PictureBox1 and PictureBox4 visible gives "14",
        ' and none gives "".
        Dim s As String = ""
        For i = 1 To 4
            Dim p = DirectCast(f.Controls.Find("PictureBox" & i, True)(0), PictureBox)
            If p.Visible AndAlso p.Image IsNot Nothing Then s &= i
        Next
        Return s
    End Function

    <Fact>
    Public Sub StartShowsDefaults()
        Using f = Open()
            Assert.Equal("麻雀簡単得点計算", f.Text)
            Assert.Equal("20", T(f, "TextBox1"))
            Assert.Equal("20符1役", T(f, "TextBox3"))
            Assert.Equal("700", T(f, "TextBox4"))
            Assert.Equal("0", T(f, "TextBox2"))
        End Using
    End Sub

    <Fact>
    Public Sub RegularHandRoundsFuUp()
        Using f = Open()
            L(f, "ListBox3").SelectedIndex = 0
            L(f, "ListBox5").SelectedIndex = 1
            L(f, "ListBox12").SelectedIndex = 3
            L(f, "ListBox13").SelectedIndex = 0
            L(f, "ListBox15").SelectedIndex = 0
            L(f, "ListBox14").SelectedIndex = 1
            ' TextBox1 keeps the raw fu of 38 while TextBox3 rounds it up to the next ten, 40.
            ' TextBox2 reads 4, which matches one from ListBox5 plus three from ListBox12.
            Assert.Equal("38", T(f, "TextBox1"))
            Assert.Equal("40符2役", T(f, "TextBox3"))
            Assert.Equal("2600", T(f, "TextBox4"))
            Assert.Equal("4", T(f, "TextBox2"))
        End Using
    End Sub

    <Fact>
    Public Sub DealerTsumoPaysAll()
        Using f = Open()
            L(f, "ListBox1").SelectedIndex = 0
            L(f, "ListBox3").SelectedIndex = 1
            L(f, "ListBox10").SelectedIndex = 1
            L(f, "ListBox12").SelectedIndex = 3
            L(f, "ListBox13").SelectedIndex = 1
            L(f, "ListBox14").SelectedIndex = 2
            Assert.Equal("42", T(f, "TextBox1"))
            Assert.Equal("50符3役", T(f, "TextBox3"))
            ' With ListBox1 at index 0, a tsumo win is quoted as one amount followed by オール rather
            ' than as a pair.
            Assert.Equal("3200オール", T(f, "TextBox4"))
        End Using
    End Sub

    <Fact>
    Public Sub PinfuHasFixedFu()
        Using f = Open()
            L(f, "ListBox2").SelectedIndex = 0
            ' Choosing index 0 of ListBox2 locks ListBox15 and ListBox5 and fixes ron at 30 fu.
            ' Switching ListBox3 to index 0 then drops it to 20 fu, with a split payment of
            ' 400-700.
            Assert.False(L(f, "ListBox15").Enabled)
            Assert.False(L(f, "ListBox5").Enabled)
            Assert.Equal("30符1役", T(f, "TextBox3"))
            Assert.Equal("1000", T(f, "TextBox4"))
            L(f, "ListBox3").SelectedIndex = 0
            L(f, "ListBox14").SelectedIndex = 1
            Assert.Equal("20符2役", T(f, "TextBox3"))
            Assert.Equal("400-700", T(f, "TextBox4"))
            Dim manual = DirectCast(f.Controls.Find("CheckBox2", True)(0), CheckBox)
            manual.Checked = True
            manual.Checked = False
            ' Turning manual mode on and off rebuilds ListBox3, and it comes back on the ron 30 fu
            ' item with ListBox5 still locked, so the fixed fu survives the toggle.
            Assert.Equal("ロン 30符", L(f, "ListBox3").SelectedItem)
            Assert.False(L(f, "ListBox5").Enabled)
            Assert.Equal("30符2役", T(f, "TextBox3"))
            L(f, "ListBox3").SelectedIndex = 0
            Assert.Equal("20符2役", T(f, "TextBox3"))
        End Using
    End Sub

    <Fact>
    Public Sub ChiitoitsuSetsHanAndWait()
        Using f = Open()
            L(f, "ListBox2").SelectedIndex = 1
            ' Index 1 of ListBox2 forces ListBox14 to index 1 (2 han) and ListBox15 to index 0,
            ' then locks ListBox15 and ListBox12 and fixes the fu at 25.
            Assert.Equal(1, L(f, "ListBox14").SelectedIndex)
            Assert.Equal(0, L(f, "ListBox15").SelectedIndex)
            Assert.False(L(f, "ListBox15").Enabled)
            Assert.False(L(f, "ListBox12").Enabled)
            Assert.Equal("25符2役", T(f, "TextBox3"))
            Assert.Equal("1600", T(f, "TextBox4"))
            L(f, "ListBox3").SelectedIndex = 0
            ' Picking ListBox3 index 0 in this mode raises ListBox14 by one more han, from index 1
            ' to 2.
            Assert.Equal(2, L(f, "ListBox14").SelectedIndex)
            Assert.Equal("25符3役", T(f, "TextBox3"))
            Assert.Equal("800-1600", T(f, "TextBox4"))
        End Using
    End Sub

    <Fact>
    Public Sub FifthMeldIsRefused()
        ' The timer ticks every 50 ms. While the refusal dialog's modal loop runs inside the
        ' SelectedIndex assignment, it finds that dialog as the one open form other than f and
        ' closes it, so the test does not hang.
        Using f = Open(), closer As New Timer With {.Interval = 50}
            Dim box As Form = Nothing
            AddHandler closer.Tick,
                Sub()
                    box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o IsNot f)
                    If box IsNot Nothing Then closer.Stop() : box.Close()
                End Sub
            L(f, "ListBox12").SelectedIndex = 4
            closer.Start()
            L(f, "ListBox5").SelectedIndex = 1
            ' A non-null box proves a dialog appeared. ListBox5 falls back to 0 and every total
            ' stays as it was, with TextBox2 still at 4.
            Assert.NotNull(box)
            Assert.Equal(0, L(f, "ListBox5").SelectedIndex)
            Assert.Equal("4", T(f, "TextBox2"))
            Assert.Equal("20", T(f, "TextBox1"))
            Assert.Equal("700", T(f, "TextBox4"))
        End Using
    End Sub

    <Fact>
    Public Sub FiveHanAndUpShowOnlyHan()
        Using f = Open()
            L(f, "ListBox14").SelectedIndex = 4
            ' ListBox14 index n means n+1 han. From 5 han up TextBox3 drops the fu and shows only
            ' the han: 8000, or 12000 with ListBox1 at index 0, and at index 12 (13 han) 32000.
            Assert.Equal("5役", T(f, "TextBox3"))
            Assert.Equal("8000", T(f, "TextBox4"))
            L(f, "ListBox1").SelectedIndex = 0
            Assert.Equal("12000", T(f, "TextBox4"))
            L(f, "ListBox1").SelectedIndex = 1
            L(f, "ListBox14").SelectedIndex = 12
            Assert.Equal("32000", T(f, "TextBox4"))
        End Using
    End Sub

    <Fact>
    Public Sub ManualFuMode()
        Using f = Open()
            Dim manual = DirectCast(f.Controls.Find("CheckBox2", True)(0), CheckBox)
            manual.Checked = True
            Assert.True(L(f, "ListBox16").Visible)
            Assert.False(L(f, "ListBox2").Enabled)
            Assert.False(L(f, "ListBox15").Enabled)
            Assert.False(L(f, "ListBox4").Enabled)
            ' In manual mode ListBox3 shrinks to the two plain items with ron selected, and the fu
            ' comes from ListBox16 instead. Index 3 there gives 40 fu, which with 3 han is 5200 by
            ' ron and 1300-2600 by tsumo.
            Assert.Equal({"ツモ", "ロン"}, L(f, "ListBox3").Items.Cast(Of String)())
            Assert.Equal(1, L(f, "ListBox3").SelectedIndex)
            L(f, "ListBox16").SelectedIndex = 3
            L(f, "ListBox14").SelectedIndex = 2
            Assert.Equal("40符3役", T(f, "TextBox3"))
            Assert.Equal("5200", T(f, "TextBox4"))
            L(f, "ListBox3").SelectedIndex = 0
            Assert.Equal("1300-2600", T(f, "TextBox4"))
            manual.Checked = False
            Assert.False(L(f, "ListBox16").Visible)
            ' Leaving manual mode restores the three-item ListBox3 and re-enables the controls it
            ' locked.
            Assert.Equal(3, L(f, "ListBox3").Items.Count)
            Assert.True(L(f, "ListBox2").Enabled)
            Assert.True(L(f, "ListBox15").Enabled)
            Assert.True(L(f, "ListBox4").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub HintPicturesShowOnHoverAndHideOnLeave()
        Using f = Open()
            ' Each entry pairs a list box with the digits of Shown expected while the mouse is
            ' inside it. For example "ListBox8:12" means PictureBox1 and PictureBox2 appear on
            ' enter, and all pictures hide again on leave.
            For Each c In {"ListBox4:1", "ListBox5:1", "ListBox6:1", "ListBox7:1", "ListBox8:12",
                           "ListBox9:12", "ListBox10:12", "ListBox11:14", "ListBox12:12"}
                Dim lb = L(f, c.Split(":"c)(0))
                Raise(lb, "OnMouseEnter", EventArgs.Empty)
                Assert.Equal(c.Split(":"c)(1), Shown(f))
                Raise(lb, "OnMouseLeave", EventArgs.Empty)
                Assert.Equal("", Shown(f))
            Next
            Dim pair = L(f, "ListBox13"), wait = L(f, "ListBox15")
            ' ListBox13 and ListBox15 pick their pictures by the item under the mouse, so moving
            ' between items changes the set without any enter event.
            MoveOver(pair, 0) : Assert.Equal("1", Shown(f))
            MoveOver(pair, 1) : Assert.Equal("12", Shown(f))
            MoveOver(pair, 2) : Assert.Equal("1", Shown(f))
            Raise(pair, "OnMouseLeave", EventArgs.Empty) : Assert.Equal("", Shown(f))
            MoveOver(wait, 0) : Assert.Equal("123", Shown(f))
            MoveOver(wait, 1) : Assert.Equal("14", Shown(f))
            Raise(wait, "OnMouseLeave", EventArgs.Empty) : Assert.Equal("", Shown(f))
        End Using
    End Sub

    <Fact>
    Public Sub HidePicturesCoversHintArea()
        Using f = Open()
            Dim hide = DirectCast(f.Controls.Find("CheckBox1", True)(0), CheckBox)
            Dim cover = f.Controls.Find("PictureBox5", True)(0)
            ' PictureBox5 starts hidden, and CheckBox1 shows or hides it directly.
            Assert.False(cover.Visible)
            hide.Checked = True
            Assert.True(cover.Visible)
            hide.Checked = False
            Assert.False(cover.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ClearRestoresDefaults()
        Using f = Open()
            L(f, "ListBox1").SelectedIndex = 0
            L(f, "ListBox2").SelectedIndex = 1
            L(f, "ListBox3").SelectedIndex = 0
            DirectCast(f.Controls.Find("CheckBox1", True)(0), CheckBox).Checked = True
            DirectCast(f.Controls.Find("CheckBox2", True)(0), CheckBox).Checked = True
            L(f, "ListBox16").SelectedIndex = 3
            ' Button1 undoes everything set above: it clears both check boxes, puts ListBox1,
            ' ListBox2, ListBox3 and ListBox15 back to their default indexes, re-enables ListBox15
            ' and recomputes the starting 20 fu, 1 han, 700.
            DirectCast(f.Controls.Find("Button1", True)(0), Button).PerformClick()
            Assert.False(DirectCast(f.Controls.Find("CheckBox2", True)(0), CheckBox).Checked)
            Assert.False(f.Controls.Find("PictureBox5", True)(0).Visible)
            Assert.Equal(1, L(f, "ListBox1").SelectedIndex)
            Assert.Equal(2, L(f, "ListBox2").SelectedIndex)
            Assert.Equal(2, L(f, "ListBox3").SelectedIndex)
            Assert.Equal(1, L(f, "ListBox15").SelectedIndex)
            Assert.True(L(f, "ListBox15").Enabled)
            Assert.Equal("20", T(f, "TextBox1"))
            Assert.Equal("20符1役", T(f, "TextBox3"))
            Assert.Equal("700", T(f, "TextBox4"))
        End Using
    End Sub

    <Fact>
    Public Sub HighestReachableFuFindsItsRow()
        Using f = Open()
            L(f, "ListBox3").SelectedIndex = 0
            L(f, "ListBox11").SelectedIndex = 4
            L(f, "ListBox13").SelectedIndex = 1
            L(f, "ListBox15").SelectedIndex = 0
            ' This selection gives a raw 164 fu, which rounds up to 170. The test checks that the
            ' table still has a row for that value, giving 5500.
            Assert.Equal("164", T(f, "TextBox1"))
            Assert.Equal("170符1役", T(f, "TextBox3"))
            Assert.Equal("5500", T(f, "TextBox4"))
        End Using
    End Sub

End Class
