' Calculates riichi mahjong fu and looks up the score from a chart, on a Windows Forms form. Each
' list's SelectedIndexChanged handler writes its fu share into Number or a set count into
' mentuarray. It then calls expression, which totals and rounds the fu into fu and the text boxes,
' and then FuCalc, which finds the score in a Shift-JIS CSV keyed by OyaKo, fu and RonTumo.
' expression must run before FuCalc, because FuCalc reads only the stored fu. Hover handlers show
' pictures from the picture folder, and CheckBox2 switches to entering the fu by hand.
Option Explicit On

Imports System.IO
Imports System.Text


Public Class 得点計算君
    ''' <summary>
    ''' Running fu total. It starts at the base 20, is reset to 20 at the top of expression, and
    ''' keeps the unrounded value that TextBox1 shows.
    ''' </summary>
    Dim sum As Integer = 20
    ''' <summary>
    ''' Fu shares by slot, indices 0 to 12: 0 is the fixed fu of hand types 0 and 1, 1 the
    ''' win-method bonus, 2 to 9 the sets from ListBox4 to ListBox11, 11 the pair and 12 the wait.
    ''' For hand type 2, expression adds all thirteen slots.
    ''' </summary>
    Dim Number(12) As Integer
    ''' <summary>
    ''' Set counts from ListBox4 to ListBox12, one slot each in that order. Mentu sums all nine to
    ''' keep the total at four or fewer.
    ''' </summary>
    Dim mentuarray(8) As Integer
    ''' <summary>
    ''' First character of the ListBox1 item; FuCalc matches it against the chart's first column.
    ''' </summary>
    Dim OyaKo As Char
    ''' <summary>
    ''' Holds 'ツ' or 'ロ', set by ListBox3's handler and matched against the chart's third column.
    ''' </summary>
    Dim RonTumo As Char
    ''' <summary>
    ''' The fu that FuCalc looks up. Only expression writes it, so every handler calls expression
    ''' first.
    ''' </summary>
    Dim fu As Integer

    ''' <summary>
    ''' Setting each SelectedIndex from its default fires that list's handler, so these initial
    ''' selections also fill Number, mentuarray, OyaKo and RonTumo and run expression and FuCalc.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.SelectedIndex = 1 '親・子の初期選択
        ' This must come before ListBox3, because the handler for index 2 fills ListBox3 with the
        ' three items that index 2 below needs.
        ListBox2.SelectedIndex = 2 '役の種類の初期選択
        ListBox3.SelectedIndex = 2 'あがり方の初期選択

        ListBox4.SelectedIndex = 0 'メンツの初期選択
        ListBox5.SelectedIndex = 0 'メンツの初期選択
        ListBox6.SelectedIndex = 0 'メンツの初期選択
        ListBox7.SelectedIndex = 0 'メンツの初期選択
        ListBox8.SelectedIndex = 0 'メンツの初期選択
        ListBox9.SelectedIndex = 0 'メンツの初期選択
        ListBox10.SelectedIndex = 0 'メンツの初期選択
        ListBox11.SelectedIndex = 0 'メンツの初期選択
        ListBox12.SelectedIndex = 0 '対子の初期選択
        ListBox13.SelectedIndex = 2 '飜牌・頭の初期選択

        '飜数の初期選択
        ListBox14.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13以上"})
        ' The han list is filled here: index i stands for i + 1 han, and the last entry, index 12,
        ' means 13 or more.
        ListBox14.ColumnWidth = 50
        ListBox14.MultiColumn = True
        ListBox14.SelectedIndex = 0

        ListBox15.SelectedIndex = 1 '待ち牌の初期選択
        '符数の初期選択
        ListBox16.Items.AddRange(New Object() {"20", "25", "30", "40", "50", "60", "70", "80", "90", "100", "110", "120"})
        ' The manual fu list stays hidden until CheckBox2 turns on manual entry; expression parses
        ' its items with CInt.
        ListBox16.ColumnWidth = 50
        ListBox16.MultiColumn = True
        ListBox16.SelectedIndex = 0
        ListBox16.Visible = False

        ' By now sum holds whatever the handlers fired above last computed.
        TextBox1.Text = CStr(sum) '符の計算結果を表す
        PictureBox5.Visible = False

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

        ' CChar keeps only the first character of the item text.
        OyaKo = CChar(ListBox1.SelectedItem) '親・子の入力結果が出力される
        FuCalc()
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged


        ' Types 0 and 1 have a fixed fu (20 or 30, and 25); type 2 builds the fu from its parts.
        ' Refilling ListBox3 and setting its SelectedIndex fires ListBox3's handler, which reads
        ' the first item's text to tell which list is loaded.
        Select Case ListBox2.SelectedIndex
            Case 0
                ' Wait index 1 sets Number(12) to 0 through ListBox15's handler; enabledF then
                ' locks GroupBox4 and GroupBox6.
                ListBox15.SelectedIndex = 1
                enabledF()
                ListBox3.Items.Clear()
                ListBox3.Items.Add("ツモ 20符")
                ListBox3.Items.Add("ロン 30符")
                ListBox3.SelectedIndex = 1
            Case 1
                ' Wait index 0 puts 2 in Number(12), but for types 0 and 1 expression uses only
                ' Number(0), so the total is unaffected.
                ListBox15.SelectedIndex = 0
                enabledF()
                ListBox3.Items.Clear()
                ListBox3.Items.Add("ツモ 25符")
                ListBox3.Items.Add("ロン 25符")


                ListBox3.SelectedIndex = 1
                ' Han index 1 is 2 han.
                ListBox14.SelectedIndex = 1
            Case 2
                enabledT()
                ListBox3.Items.Clear()
                ListBox3.Items.Add("門前ロン(鳴いていない) +10符")
                ListBox3.Items.Add("ツモ +2符")
                ListBox3.Items.Add("ロン（鳴いている） +0符")

                ListBox3.SelectedIndex = 0
                ' Clears the fixed fu of types 0 and 1. Otherwise it would be added on top of the
                ' 20 base, since expression sums every slot from 0 for type 2.
                Number(0) = 0
        End Select
        ' expression runs before FuCalc because FuCalc reads the fu that expression stores.
        expression()
        FuCalc()
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged

        ' Branches on the first item's text, which must match the strings added by ListBox2's
        ' handler or by CheckBox2's handler exactly.
        If ListBox3.Items(0) = "ツモ 20符" Then

            If ListBox3.SelectedIndex = 0 Then
                ' Fixed-fu types keep the whole fu in Number(0), which expression takes as the
                ' total.
                Number(0) = 20
                RonTumo = "ツ"c
            ElseIf ListBox3.SelectedIndex = 1 Then
                Number(0) = 30
                RonTumo = "ロ"c

            End If
        ElseIf ListBox3.Items(0) = "ツモ 25符" Then

            If ListBox3.SelectedIndex = 0 Then
                Number(0) = 25
                RonTumo = "ツ"c
                ' Tsumo in this branch also moves the han selection to index 2, that is 3 han.
                ListBox14.SelectedIndex = 2

            ElseIf ListBox3.SelectedIndex = 1 Then
                Number(0) = 25
                RonTumo = "ロ"c

            End If
        ElseIf ListBox3.Items(0) = "門前ロン(鳴いていない) +10符" Then

            ' Only Number(1) changes here, so the shares from the other lists are kept; index 2 is
            ' a ron with no bonus.
            Select Case ListBox3.SelectedIndex
                Case 0
                    Number(1) = 10
                    RonTumo = "ロ"c
                Case 1
                    Number(1) = 2
                    RonTumo = "ツ"c
                Case Else
                    Number(1) = 0
                    RonTumo = "ロ"c
            End Select

        ElseIf ListBox3.Items(0) = "ツモ" Then

            ' Manual mode sets only RonTumo, since the fu comes from ListBox16.
            If ListBox3.SelectedIndex = 0 Then
                RonTumo = "ツ"c
            ElseIf ListBox3.SelectedIndex = 1 Then
                RonTumo = "ロ"c

            End If
        End If
        expression()
        FuCalc()
    End Sub

    Private Sub ListBox4_MouseEnter(sender As Object, e As EventArgs) Handles ListBox4.MouseEnter

        ' The path is relative to the working directory, and the file is loaded on every hover.
        Dim fileName As String = "picture/5pon.png"
        Dim img As Image = Image.FromFile(fileName)
        PictureBox1.Visible = True
        PictureBox1.Image = img
    End Sub

    Private Sub ListBox4_MouseLeave(sender As Object, e As EventArgs) Handles ListBox4.MouseLeave

        PictureBox1.Visible = False
    End Sub

    Private Sub ListBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox4.SelectedIndexChanged


        ' CInt reads the item text as a set count, and each set counts 2 fu; 3 sets give Number(2)
        ' = 6.
        Dim num As Integer = CInt(ListBox4.SelectedItem)
        Number(2) = num * 2
        ' expression runs before the count check. On a rejected count, the reset below fires this
        ' handler again and recomputes with the index 0 count.
        expression()
        mentuarray(0) = num
        ' Mentu returns -1 when all the lists together exceed four sets; SetSelected(0, True) then
        ' selects the index 0 item.
        If Mentu() = -1 Then
            ListBox4.SetSelected(0, True)
        End If
        FuCalc()
    End Sub

    Private Sub ListBox5_MouseEnter(sender As Object, e As EventArgs) Handles ListBox5.MouseEnter
        Dim fileName As String = "picture/ankoh.gif"
        Dim img As Image = Image.FromFile(fileName)
        PictureBox1.Visible = True
        PictureBox1.Image = img
    End Sub

    Private Sub ListBox5_MouseLeave(sender As Object, e As EventArgs) Handles ListBox5.MouseLeave
        PictureBox1.Visible = False
    End Sub

    Private Sub ListBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox5.SelectedIndexChanged

        Dim num As Integer = CInt(ListBox5.SelectedItem)
        ' Each set here counts 4 fu; 2 sets give Number(3) = 8.
        Number(3) = num * 4
        expression()
        mentuarray(1) = num
        If Mentu() = -1 Then
            ListBox5.SetSelected(0, True)
        End If
        FuCalc()
    End Sub

    Private Sub ListBox6_MouseEnter(sender As Object, e As EventArgs) Handles ListBox6.MouseEnter

        Dim fileName As String = "picture/Minkan5.png"
        Dim img As Image = Image.FromFile(fileName)
        PictureBox1.Visible = True
        PictureBox1.Image = img
    End Sub

    Private Sub ListBox6_MouseLeave(sender As Object, e As EventArgs) Handles ListBox6.MouseLeave

        PictureBox1.Visible = False
    End Sub

    Private Sub ListBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox6.SelectedIndexChanged

        Dim num As Integer = CInt(ListBox6.SelectedItem)
        ' Each set here counts 8 fu.
        Number(4) = num * 8
        expression()
        mentuarray(2) = num
        If Mentu() = -1 Then
            ListBox6.SetSelected(0, True)
        End If
        FuCalc()
    End Sub

    Private Sub ListBox7_MouseEnter(sender As Object, e As EventArgs) Handles ListBox7.MouseEnter

        Dim fileName As String = "picture/Ankan.gif"
        Dim img As Image = Image.FromFile(fileName)
        PictureBox1.Visible = True
        PictureBox1.Image = img
    End Sub

    Private Sub ListBox7_MouseLeave(sender As Object, e As EventArgs) Handles ListBox7.MouseLeave

        PictureBox1.Visible = False
    End Sub

    Private Sub ListBox7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox7.SelectedIndexChanged


        Dim num As Integer = CInt(ListBox7.SelectedItem)
        ' Each set here counts 16 fu.
        Number(5) = num * 16
        expression()
        mentuarray(3) = num
        If Mentu() = -1 Then
            ListBox7.SetSelected(0, True)
        End If
        FuCalc()
    End Sub

    Private Sub ListBox8_MouseEnter(sender As Object, e As EventArgs) Handles ListBox8.MouseEnter

        Dim fileName As String = "picture/9pon.png"
        Dim img As Image = Image.FromFile(fileName)
        Dim fileName2 As String = "picture/Tyunpon.png"
        Dim img2 As Image = Image.FromFile(fileName2)
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox4.Visible = False
        PictureBox1.Image = img
        PictureBox2.Image = img2
    End Sub

    Private Sub ListBox8_MouseLeave(sender As Object, e As EventArgs) Handles ListBox8.MouseLeave

        PictureBox1.Visible = False
        PictureBox2.Visible = False

    End Sub

    Private Sub ListBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox8.SelectedIndexChanged

        Dim num As Integer = CInt(ListBox8.SelectedItem)
        ' Each set here counts 4 fu.
        Number(6) = num * 4
        expression()
        mentuarray(4) = num
        If Mentu() = -1 Then
            ListBox8.SetSelected(0, True)
        End If
        FuCalc()
    End Sub

    Private Sub ListBox9_MouseEnter(sender As Object, e As EventArgs) Handles ListBox9.MouseEnter

        Dim fileName As String = "picture/Ankoh9s.gif"
        Dim img As Image = Image.FromFile(fileName)
        Dim fileName2 As String = "picture/Ankohtyun.gif"
        Dim img2 As Image = Image.FromFile(fileName2)
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox4.Visible = False

        PictureBox1.Image = img
        PictureBox2.Image = img2
    End Sub

    Private Sub ListBox9_MouseLeave(sender As Object, e As EventArgs) Handles ListBox9.MouseLeave
        PictureBox1.Visible = False
        PictureBox2.Visible = False

    End Sub

    Private Sub ListBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox9.SelectedIndexChanged


        Dim num As Integer = CInt(ListBox9.SelectedItem)
        ' Each set here counts 8 fu.
        Number(7) = num * 8
        expression()
        mentuarray(5) = num
        If Mentu() = -1 Then
            ListBox9.SetSelected(0, True)
        End If
        FuCalc()
    End Sub

    Private Sub ListBox10_MouseEnter(sender As Object, e As EventArgs) Handles ListBox10.MouseEnter

        Dim fileName As String = "picture/Minkan9s.png"
        Dim img As Image = Image.FromFile(fileName)
        Dim fileName2 As String = "picture/Minkantyun.png"
        Dim img2 As Image = Image.FromFile(fileName2)
        PictureBox1.Visible = True
        PictureBox1.Image = img
        PictureBox2.Visible = True
        PictureBox2.Image = img2

        PictureBox4.Visible = False
    End Sub

    Private Sub ListBox10_MouseLeave(sender As Object, e As EventArgs) Handles ListBox10.MouseLeave
        PictureBox1.Visible = False
        PictureBox2.Visible = False
    End Sub

    Private Sub ListBox10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox10.SelectedIndexChanged


        Dim num As Integer = CInt(ListBox10.SelectedItem)
        ' Each set here counts 16 fu.
        Number(8) = num * 16
        expression()
        mentuarray(6) = num
        If Mentu() = -1 Then
            ListBox10.SetSelected(0, True)
        End If
        FuCalc()
    End Sub

    Private Sub ListBox11_MouseEnter(sender As Object, e As EventArgs) Handles ListBox11.MouseEnter

        Dim fileName As String = "picture/Ankan9s.gif"
        Dim fileName2 As String = "picture/Ankantyun.gif"
        Dim img As Image = Image.FromFile(fileName)
        Dim img2 As Image = Image.FromFile(fileName2)
        PictureBox1.Visible = True
        PictureBox4.Visible = True
        PictureBox1.Image = img
        PictureBox4.Image = img2
    End Sub

    Private Sub ListBox11_MouseLeave(sender As Object, e As EventArgs) Handles ListBox11.MouseLeave
        PictureBox1.Visible = False
        PictureBox4.Visible = False
    End Sub

    Private Sub ListBox11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox11.SelectedIndexChanged

        Dim num As Integer = CInt(ListBox11.SelectedItem)
        ' Each set here counts 32 fu, the largest share; 1 set gives Number(9) = 32.
        Number(9) = num * 32
        expression()
        mentuarray(7) = num
        If Mentu() = -1 Then
            ListBox11.SetSelected(0, True)
        End If
        FuCalc()
    End Sub

    Private Sub ListBox12_MouseEnter(sender As Object, e As EventArgs) Handles ListBox12.MouseEnter


        Dim fileName As String = "picture/Shuntsuw.gif"
        Dim fileName2 As String = "picture/Shuntsus.gif"
        Dim img As Image = Image.FromFile(fileName)
        Dim img2 As Image = Image.FromFile(fileName2)
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox4.Visible = False
        PictureBox1.Image = img
        PictureBox2.Image = img2
    End Sub

    Private Sub ListBox12_MouseLeave(sender As Object, e As EventArgs) Handles ListBox12.MouseLeave
        PictureBox1.Visible = False
        PictureBox2.Visible = False
    End Sub

    Private Sub ListBox12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox12.SelectedIndexChanged

        ' These sets add no fu; they only count toward the four-set limit in Mentu.
        Dim num As Integer = CInt(ListBox12.SelectedItem)
        mentuarray(8) = num
        If Mentu() = -1 Then
            ListBox12.SetSelected(0, True)
        End If
        FuCalc()
    End Sub

    Private Sub ListBox13_MouseEnter(sender As Object, e As EventArgs) Handles ListBox13.MouseEnter
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
    End Sub

    Private Sub ListBox13_MouseLeave(sender As Object, e As EventArgs) Handles ListBox13.MouseLeave
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
    End Sub

    Private Sub ListBox13_MouseMove(sender As Object, e As MouseEventArgs) Handles ListBox13.MouseMove

        Dim fileName As String = "picture/Hatsu.gif"
        Dim fileName2 As String = "picture/Ton.gif"
        Dim fileName3 As String = "picture/Nan.gif"
        Dim fileName4 As String = "picture/8p.gif"
        Dim img As Image = Image.FromFile(fileName)
        Dim img2 As Image = Image.FromFile(fileName2)
        Dim img3 As Image = Image.FromFile(fileName3)
        Dim img4 As Image = Image.FromFile(fileName4)

        ' IndexFromPoint returns -1 when the pointer is over no item; the four images above are
        ' loaded before this check on every move.
        Dim idx As Integer = ListBox13.IndexFromPoint(e.Location)
        If idx = -1 Then Return

        If idx = 0 Then
            PictureBox1.Visible = True
            PictureBox2.Visible = False
            PictureBox3.Visible = False
            PictureBox4.Visible = False

            PictureBox1.Image = img
        ElseIf idx = 1 Then


            PictureBox1.Visible = True
            PictureBox2.Visible = True
            PictureBox3.Visible = False
            PictureBox4.Visible = False

            PictureBox1.Image = img2
            PictureBox2.Image = img3

        ElseIf idx = 2 Then

            PictureBox1.Visible = True
            PictureBox2.Visible = False
            PictureBox3.Visible = False
            PictureBox4.Visible = False
            PictureBox1.Image = img4
        End If

    End Sub

    Private Sub ListBox13_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox13.SelectedIndexChanged

        ' Index 0 adds 2 fu for the pair, index 1 adds 4 and any other index adds none.
        Select Case ListBox13.SelectedIndex
            Case 0
                Number(11) = 2
            Case 1
                Number(11) = 4
            Case Else
                Number(11) = 0

        End Select
        expression()
        FuCalc()
    End Sub

    ''' <summary>
    ''' The han choice changes the text in TextBox3 and the chart column that FuCalc reads.
    ''' </summary>
    Private Sub ListBox14_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox14.SelectedIndexChanged
        expression()
        FuCalc()
    End Sub

    Private Sub ListBox15_MouseMove(sender As Object, e As MouseEventArgs) Handles ListBox15.MouseMove

        Dim fileName As String = "picture/Penchan.gif"
        Dim fileName2 As String = "picture/Kanchan.gif"
        Dim fileName3 As String = "picture/Tanki.gif"
        Dim fileName4 As String = "picture/Ryanmen.gif"
        Dim fileName5 As String = "picture/Shanbon.gif"

        Dim img As Image = Image.FromFile(fileName)
        Dim img2 As Image = Image.FromFile(fileName2)
        Dim img3 As Image = Image.FromFile(fileName3)
        Dim img4 As Image = Image.FromFile(fileName4)
        Dim img5 As Image = Image.FromFile(fileName5)


        Dim idx As Integer = ListBox15.IndexFromPoint(e.Location)
        If idx = -1 Then Return

        If idx = 0 Then
            PictureBox1.Visible = True
            PictureBox2.Visible = True
            PictureBox3.Visible = True
            PictureBox4.Visible = False

            PictureBox1.Image = img
            PictureBox2.Image = img2
            PictureBox3.Image = img3

        ElseIf idx = 1 Then


            PictureBox1.Visible = True
            PictureBox2.Visible = False
            PictureBox3.Visible = False
            PictureBox4.Visible = True

            PictureBox1.Image = img4
            PictureBox4.Image = img5


        End If
    End Sub

    Private Sub ListBox15_MouseLeave(sender As Object, e As EventArgs) Handles ListBox15.MouseLeave

        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
    End Sub

    Private Sub ListBox15_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox15.SelectedIndexChanged


        ' Only wait index 0 adds fu, 2 of them.
        Select Case ListBox15.SelectedIndex
            Case 0
                Number(12) = 2
            Case Else
                Number(12) = 0
        End Select
        expression()
        FuCalc()
    End Sub

    ''' <summary>
    ''' Disables every control in GroupBox6 and GroupBox4 for the fixed-fu hand types; enabledT
    ''' turns them back on.
    ''' </summary>
    Private Sub enabledF()
        For Each ctrl As Control In Me.GroupBox6.Controls
            ctrl.Enabled = False
        Next

        For Each ctrl As Control In Me.GroupBox4.Controls
            ctrl.Enabled = False
        Next
    End Sub
    Private Sub enabledT()
        For Each ctrl As Control In Me.GroupBox6.Controls
            ctrl.Enabled = True
        Next

        For Each ctrl As Control In Me.GroupBox4.Controls
            ctrl.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' Sets fu in one of three ways: from ListBox16 in manual mode; for type 2, as 20 plus every
    ''' Number slot rounded up to a multiple of ten; for types 0 and 1, as Number(0). TextBox3 shows
    ''' fu and han below 5 han and only the han from 5 up.
    ''' </summary>
    Private Sub expression()


        sum = 20

        If CheckBox2.Checked Then '符数を手入力することにチェックされてる場合,規定の計算式を無視する。
            sum = CInt(ListBox16.SelectedItem) 
            '符が入力されたらそれを符の計算結果をあらわす変数sumに代入する。符・役の入力結果を符・役にあらわす。
            TextBox3.Text = CStr(sum) + "符" + CStr(ListBox14.SelectedIndex + 1) + "役" 
            ' TextBox1 is not updated in manual mode, so it keeps the last computed total.
            fu = sum
        Else
            If ListBox2.SelectedIndex = 2 Then
                ' Example: menzen ron 10, one set from ListBox5 4, pair index 0 2 and wait index 0
                ' 2 give 20+10+4+2+2 = 38, which TextBox1 shows.
                For i = 0 To 12
                    sum += Number(i)
                Next
                TextBox1.Text = CStr(sum)

                If ListBox14.SelectedIndex + 1 < 5 Then
                    ' sum / 10 is a Double division and Ceiling rounds up, so 38 becomes 40 and 40
                    ' stays 40.
                    TextBox3.Text = CStr(Math.Ceiling(sum / 10) * 10) + "符" + CStr(ListBox14.SelectedIndex + 1) + "役"
                ElseIf ListBox14.SelectedIndex + 1 > 4 Then
                    ' From 5 han the fu is left out of the text, but it is still stored in fu for
                    ' the lookup.
                    TextBox3.Text = CStr(ListBox14.SelectedIndex + 1) + "役"
                End If
                ' fu gets the rounded value, while sum keeps the raw one.
                fu = CInt(Math.Ceiling(sum / 10) * 10)
            ElseIf ListBox2.SelectedIndex = 0 Or ListBox2.SelectedIndex = 1 Then
                ' Types 0 and 1 skip the 20 base and every other slot.
                sum = Number(0)
                TextBox1.Text = CStr(sum)
                If ListBox14.SelectedIndex + 1 < 5 Then
                    TextBox3.Text = CStr(sum) + "符" + CStr(ListBox14.SelectedIndex + 1) + "役"
                ElseIf ListBox14.SelectedIndex + 1 > 4 Then
                    TextBox3.Text = CStr(ListBox14.SelectedIndex + 1) + "役"
                End If
                fu = sum
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows a message and returns -1 when the nine counts sum to more than four. Otherwise it
    ''' reaches End Function and returns the default 0. TextBox2 shows the sum, including a rejected
    ''' one, before the caller resets its list.
    ''' </summary>
    Private Function Mentu() As Integer
        Dim mentuSum As Integer = 0

        For i = 0 To 8
            mentuSum += mentuarray(i)
        Next

        TextBox2.Text = CStr(mentuSum)
        If mentuSum > 4 Then
            MsgBox("メンツは４つにしてください")
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Reads the chart line by line until the first row whose first three fields equal OyaKo, fu
    ''' and RonTumo. It then shows the field for the chosen han: column 3 for 1 han, up to column 15
    ''' for 13 or more. If no row matches, TextBox4 keeps its previous text.
    ''' </summary>
    Private Sub FuCalc()

        ' The chart is opened again on every call, from a path relative to the working directory,
        ' and read as Shift-JIS.
        Dim sr2 As New StreamReader("picture/点数早見表.csv", Encoding.GetEncoding("Shift-JIS"))
        Dim fileds() As String
        Dim line As String

        line = sr2.ReadLine()
        While IsNothing(line) <> True
            fileds = line.Split(","c)
            ' The second field, a string, is compared with the Integer fu, so VB converts between
            ' the two for the comparison.
            If fileds(0) = OyaKo And fileds(1) = fu And fileds(2) = RonTumo Then
                TextBox4.Text = fileds(ListBox14.SelectedIndex + 3)
                Exit While
            End If
            line = sr2.ReadLine()
        End While
        sr2.Close()

    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub

    ''' <summary>
    ''' PictureBox5 is shown while CheckBox1 is checked and hidden otherwise.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

        PictureBox5.Visible = True

        If Not CheckBox1.Checked Then
            PictureBox5.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Manual fu mode disables GroupBox2, GroupBox4 and GroupBox6 and swaps ListBox3 for a plain
    ''' tsumo/ron list, so only RonTumo changes. Unchecking turns the groups back on and rebuilds
    ''' the lists for the current hand type.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged

        'チェックされていれば
        If CheckBox2.Checked Then
            '符数入力モードになっている
            ListBox16.Visible = True
            For Each ctrl As Control In Me.GroupBox2.Controls
                ctrl.Enabled = False
            Next
            For Each ctrl As Control In Me.GroupBox4.Controls
                ctrl.Enabled = False
            Next
            For Each ctrl As Control In Me.GroupBox6.Controls
                ctrl.Enabled = False
            Next
            ListBox3.Items.Clear()
            ListBox3.Items.Add("ツモ")
            ListBox3.Items.Add("ロン")
            ' Selecting index 1 fires ListBox3's handler, whose manual branch sets RonTumo to 'ロ'.
            ListBox3.SelectedIndex = 1
        ElseIf Not CheckBox2.Checked Then
            '符数入力モードになっていない
            ListBox16.Visible = False
            For Each ctrl As Control In Me.GroupBox2.Controls
                ctrl.Enabled = True
            Next
            For Each ctrl As Control In Me.GroupBox4.Controls
                ctrl.Enabled = True
            Next
            For Each ctrl As Control In Me.GroupBox6.Controls
                ctrl.Enabled = True
            Next
            ' The hand type chosen in STEP2 refills its own win-method list and sets STEP4/5; the han
            ' chosen stays, though 七対子 would set it to 2.
            Dim han As Integer = ListBox14.SelectedIndex
            ' The enable loops run before this call so that, for hand types 0 and 1, enabledF can
            ' disable GroupBox4 and GroupBox6 again.
            ListBox2_SelectedIndexChanged(ListBox2, EventArgs.Empty)
            ListBox14.SelectedIndex = han

        End If
        expression()
        FuCalc()
    End Sub

    Private Sub ListBox16_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox16.SelectedIndexChanged
        '符数を選択した時の結果を表示する
        expression()
        FuCalc()
    End Sub


    Private Sub 終了XToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    ''' <summary>
    ''' Restores the load-time selections. Each assignment that changes a selection fires its
    ''' handler, so Number, mentuarray and the results are recomputed along the way.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'チェックボックスのチェックを外す
        CheckBox1.Checked = False
        ' Leaving manual mode refills ListBox3 to suit the hand type before index 2 is selected below.
        ' In manual mode it holds only two.
        CheckBox2.Checked = False

        ListBox1.SelectedIndex = 1 '親・子の初期選択
        ListBox2.SelectedIndex = 2 '役の種類の初期選択
        ListBox3.SelectedIndex = 2 'あがり方の初期選択

        ListBox4.SelectedIndex = 0 'メンツの初期選択
        ListBox5.SelectedIndex = 0 'メンツの初期選択
        ListBox6.SelectedIndex = 0 'メンツの初期選択
        ListBox7.SelectedIndex = 0 'メンツの初期選択
        ListBox8.SelectedIndex = 0 'メンツの初期選択
        ListBox9.SelectedIndex = 0 'メンツの初期選択
        ListBox10.SelectedIndex = 0 'メンツの初期選択
        ListBox11.SelectedIndex = 0 'メンツの初期選択
        ListBox12.SelectedIndex = 0 '対子の初期選択
        ListBox13.SelectedIndex = 2 '飜牌・頭の初期選択


        ListBox14.SelectedIndex = 0 '飜数の初期選択

        ListBox15.SelectedIndex = 1 '待ち牌の初期選択
        ListBox16.SelectedIndex = 0 '符数の初期選択

        ' sum holds whatever the last expression call computed.
        TextBox1.Text = CStr(sum) '符の計算結果を表す
        PictureBox5.Visible = False
    End Sub

End Class
