''' <summary>
''' Runs a five-box clicking game on one form, with Timer1 driving a clock in Label2 and clicks on
''' five picture boxes adding points to Label3 or costing time. Button1 draws a random pattern from
''' 0 to 10, and that pattern decides which boxes get the MILK1 image. Each box's click handler
''' repeats that pattern list to decide whether a click scores 100 and hides the box, or applies a
''' penalty and then a long run of message boxes. The TIME field picks the mode: 0 counts the clock
''' up until Label3 reaches SCORE, and 1 counts it down from the chosen entry's start value until it
''' falls below 1.0. All running numbers live as label text, so every handler parses with CDbl and
''' writes a string back. A round goes Button2 (reset, apply the entry, start the timer), then any
''' number of Button1 refills and box clicks, and ends in Timer1_Tick or through Button3.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Last pattern drawn by Button1, from 0 to 10. Before any draw it holds 0, which every box
    ''' handler treats like pattern 0: no box is listed as bad for it.
    ''' </summary>
    Dim PATTERN As Integer
    ''' <summary>
    ''' Points target for the count-up mode, compared with Label3 on each tick. Only the count-up
    ''' entries and the endless entry set it. The count-down entries leave the old value, which the
    ''' tick ignores while TIME is 1.
    ''' </summary>
    Dim SCORE As Integer
    ''' <summary>
    ''' Mode flag read by the tick and by every penalty. Only 0 (clock rises, round ends on reaching
    ''' SCORE) and 1 (clock falls, round ends below 1.0) are ever assigned.
    ''' </summary>
    Dim TIME As Integer


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Next(11) yields 0 through 10 inclusive, one value for each If block below. Every refill
        ' redraws the pattern and reshows all five boxes, even ones the player has not clicked
        ' yet.
        PATTERN = New Random().Next(11)
        ' Good clicks hide their box, so a refill has to make all five visible again before it
        ' assigns the images.
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox4.Visible = True
        PictureBox5.Visible = True

        ' The boxes given MILK1 here are exactly those whose click handler lists this pattern as
        ' bad, so a pattern's images and the five handler lists change together. For example,
        ' pattern 2 gives MILK1 to boxes 1 to 3, and those three handlers list 2. Patterns 0 and 8
        ' set all five to MILK and make every box good.
        If PATTERN = 0 Then
            PictureBox1.BackgroundImage = My.Resources.MILK
            PictureBox2.BackgroundImage = My.Resources.MILK
            PictureBox3.BackgroundImage = My.Resources.MILK
            PictureBox4.BackgroundImage = My.Resources.MILK
            PictureBox5.BackgroundImage = My.Resources.MILK
        End If

        If PATTERN = 1 Then
            PictureBox1.BackgroundImage = My.Resources.MILK1
            PictureBox2.BackgroundImage = My.Resources.MILK
            PictureBox3.BackgroundImage = My.Resources.MILK
            PictureBox4.BackgroundImage = My.Resources.MILK
            PictureBox5.BackgroundImage = My.Resources.MILK1
        End If

        If PATTERN = 2 Then
            PictureBox1.BackgroundImage = My.Resources.MILK1
            PictureBox2.BackgroundImage = My.Resources.MILK1
            PictureBox3.BackgroundImage = My.Resources.MILK1
            PictureBox4.BackgroundImage = My.Resources.MILK
            PictureBox5.BackgroundImage = My.Resources.MILK
        End If

        If PATTERN = 3 Then
            PictureBox1.BackgroundImage = My.Resources.MILK
            PictureBox2.BackgroundImage = My.Resources.MILK1
            PictureBox3.BackgroundImage = My.Resources.MILK
            PictureBox4.BackgroundImage = My.Resources.MILK1
            PictureBox5.BackgroundImage = My.Resources.MILK1
        End If

        If PATTERN = 4 Then
            PictureBox1.BackgroundImage = My.Resources.MILK
            PictureBox2.BackgroundImage = My.Resources.MILK1
            PictureBox3.BackgroundImage = My.Resources.MILK1
            PictureBox4.BackgroundImage = My.Resources.MILK1
            PictureBox5.BackgroundImage = My.Resources.MILK
        End If

        If PATTERN = 5 Then
            PictureBox1.BackgroundImage = My.Resources.MILK1
            PictureBox2.BackgroundImage = My.Resources.MILK1
            PictureBox3.BackgroundImage = My.Resources.MILK
            PictureBox4.BackgroundImage = My.Resources.MILK
            PictureBox5.BackgroundImage = My.Resources.MILK1
        End If

        If PATTERN = 6 Then
            PictureBox1.BackgroundImage = My.Resources.MILK1
            PictureBox2.BackgroundImage = My.Resources.MILK
            PictureBox3.BackgroundImage = My.Resources.MILK1
            PictureBox4.BackgroundImage = My.Resources.MILK
            PictureBox5.BackgroundImage = My.Resources.MILK1
        End If

        If PATTERN = 7 Then
            PictureBox1.BackgroundImage = My.Resources.MILK
            PictureBox2.BackgroundImage = My.Resources.MILK
            PictureBox3.BackgroundImage = My.Resources.MILK1
            PictureBox4.BackgroundImage = My.Resources.MILK
            PictureBox5.BackgroundImage = My.Resources.MILK
        End If

        If PATTERN = 8 Then
            PictureBox1.BackgroundImage = My.Resources.MILK
            PictureBox2.BackgroundImage = My.Resources.MILK
            PictureBox3.BackgroundImage = My.Resources.MILK
            PictureBox4.BackgroundImage = My.Resources.MILK
            PictureBox5.BackgroundImage = My.Resources.MILK
        End If

        If PATTERN = 9 Then
            PictureBox1.BackgroundImage = My.Resources.MILK1
            PictureBox2.BackgroundImage = My.Resources.MILK1
            PictureBox3.BackgroundImage = My.Resources.MILK
            PictureBox4.BackgroundImage = My.Resources.MILK1
            PictureBox5.BackgroundImage = My.Resources.MILK1
        End If

        ' Pattern 10 is the only one using MILK11, on box 1. Box 1 is the one good box in this
        ' pattern, and it is the box that PictureBox1_Click pays a 900 bonus for.
        If PATTERN = 10 Then
            PictureBox1.BackgroundImage = My.Resources.MILK11
            PictureBox2.BackgroundImage = My.Resources.MILK1
            PictureBox3.BackgroundImage = My.Resources.MILK1
            PictureBox4.BackgroundImage = My.Resources.MILK1
            PictureBox5.BackgroundImage = My.Resources.MILK1
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick moves the clock by 0.1 in the mode's direction. It parses the label text with
        ' CDbl and writes the result back as text.
        If TIME = 0 Then
            Label2.Text = CDbl(Label2.Text) + 0.1

        End If

        If TIME = 1 Then
            Label2.Text = CDbl(Label2.Text) - 0.1

        End If

        ' This check runs after the step, so the time shown in the end message includes this tick.
        ' With a target of 3000 the player needs 30 good boxes at 100 each, or fewer if a
        ' pattern-10 box 1 pays 1000.
        If CDbl(Label3.Text) >= SCORE And TIME = 0 Then
            Timer1.Stop()

            MessageBox.Show("あ～～～美味しかった♪")
            MessageBox.Show("TIME：" & Label2.Text & "です。" & "つぎはどれだけ早く飲めるのか！？ ")
            ' Ending the round clears both labels and swaps the refill button back for the menu
            ' controls. Button1 stays hidden, so no refill is possible until Button2 starts a new
            ' round.
            Label2.Text = 0.0
            Button2.Visible = True
            Button1.Visible = False
            Label7.Visible = True
            ComboBox1.Visible = True
            Label3.Text = 0
        End If

        ' The count-down round stops below 1.0 rather than at 0. A 10.0 start therefore ends after
        ' about 90 plain ticks, and each bad box takes another 0.369 off and brings the end
        ' closer.
        If CDbl(Label2.Text) < 1.0 And TIME = 1 Then
            Timer1.Stop()
            MessageBox.Show("ビーヴ:はいそこまでー！！！")
            MessageBox.Show("あ～～～美味しかった♪")
            MessageBox.Show("SCORE：" & Label3.Text & "です。" & "つぎはどれだけ飲めるのか！？ ")
            Label2.Text = 0.0
            ' The next start applies the selected entry again, which sets TIME back for a score
            ' attack.
            TIME = 0

            Button2.Visible = True
            Button1.Visible = False
            Label7.Visible = True
            ComboBox1.Visible = True
            Label3.Text = 0
        End If

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Box 1 is bad for patterns 1, 2, 5, 6 and 9. A bad box stays visible and scores nothing,
        ' so clicking it again repeats the whole penalty.
        If PATTERN = 2 Or PATTERN = 5 Or PATTERN = 6 Or PATTERN = 9 Or PATTERN = 1 Then
            Label2.Text = CDbl(Label2.Text) + If(TIME = 1, -0.369, 0.369)

            ' Each MessageBox.Show is modal and returns only when the player dismisses it, so this
            ' handler does not return until the whole run of boxes has been closed.
            MessageBox.Show("ｇｙああああああああ！！！！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("ビーヴ:あわわわっ！水をっ！！！！")
            MessageBox.Show("ひーーーーーー・・・・・・。まずかった・・・・。")
        Else
            ' Hiding the box means each good box pays its 100 once per refill. It cannot be
            ' clicked again until Button1 reshows it.
            PictureBox1.Visible = False
            Label3.Text = CDbl(Label3.Text) + 100
        End If

        ' This check is separate from the If above, so it runs after the Else has already added
        ' 100. Pattern 10 is not in box 1's bad list, so one click here pays 100 and then 900: for
        ' example, 2400 becomes 3400.
        If PATTERN = 10 Then
            Label3.Text = CDbl(Label3.Text) + 900
        End If

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Box 3 is bad for patterns 2, 4, 6, 7 and 10, the same patterns in which Button1 gives
        ' box 3 the MILK1 image (or MILK1 among its set).
        If PATTERN = 2 Or PATTERN = 4 Or PATTERN = 6 Or PATTERN = 7 Or PATTERN = 10 Then
            ' The 0.369 goes onto Label2 before the pop-ups, always against the player: up when the
            ' clock counts up, down when it counts down.
            Label2.Text = CDbl(Label2.Text) + If(TIME = 1, -0.369, 0.369)

            ' The same modal run as in PictureBox1_Click: the handler holds here until every box
            ' is dismissed.
            MessageBox.Show("ｇｙああああああああ！！！！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("ビーヴ:あわわわっ！水をっ！！！！")
            MessageBox.Show("ひーーーーーー・・・・・・。まずかった・・・・。")

        Else
            ' A good click on box 3 pays 100 and removes the box until the next refill. Box 3 has
            ' no bonus case.
            PictureBox3.Visible = False
            Label3.Text = CDbl(Label3.Text) + 100
        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Box 2 is bad for patterns 2, 3, 4, 5, 9 and 10, matching Button1's MILK1 assignments for
        ' box 2.
        If PATTERN = 2 Or PATTERN = 3 Or PATTERN = 4 Or PATTERN = 5 Or PATTERN = 9 Or PATTERN = 10 Then
            Label2.Text = CDbl(Label2.Text) + If(TIME = 1, -0.369, 0.369)

            MessageBox.Show("ｇｙああああああああ！！！！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("ビーヴ:あわわわっ！水をっ！！！！")
            MessageBox.Show("ひーーーーーー・・・・・・。まずかった・・・・。")
        Else
            ' Box 2 scores 100 once per refill, and no pattern gives it a bonus.
            PictureBox2.Visible = False
            Label3.Text = CDbl(Label3.Text) + 100
        End If

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' Box 4 is bad for patterns 3, 4, 9 and 10, the four patterns in which Button1 gives box 4
        ' MILK1.
        If PATTERN = 3 Or PATTERN = 4 Or PATTERN = 9 Or PATTERN = 10 Then
            Label2.Text = CDbl(Label2.Text) + If(TIME = 1, -0.369, 0.369)

            MessageBox.Show("ｇｙああああああああ！！！！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("ビーヴ:あわわわっ！水をっ！！！！")
            MessageBox.Show("ひーーーーーー・・・・・・。まずかった・・・・。")
        Else
            ' Box 4 scores 100 once per refill, and no pattern gives it a bonus.
            PictureBox4.Visible = False
            Label3.Text = CDbl(Label3.Text) + 100
        End If

    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' Box 5 is bad for patterns 1, 3, 5, 6, 9 and 10, matching Button1's MILK1 assignments for
        ' box 5.
        If PATTERN = 1 Or PATTERN = 3 Or PATTERN = 5 Or PATTERN = 6 Or PATTERN = 9 Or PATTERN = 10 Then
            Label2.Text = CDbl(Label2.Text) + If(TIME = 1, -0.369, 0.369)

            MessageBox.Show("ｇｙああああああああ！！！！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("まずい！！！まずい！！！まずい！！！！！")
            MessageBox.Show("ビーヴ:あわわわっ！水をっ！！！！")
            MessageBox.Show("ひーーーーーー・・・・・・。まずかった・・・・。")
        Else
            ' Box 5 scores 100 once per refill, and no pattern gives it a bonus.
            PictureBox5.Visible = False
            Label3.Text = CDbl(Label3.Text) + 100
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A new round starts from no points and a clock at 0, and the selected entry is applied
        ' again, since picking the same entry once more raises no SelectedIndexChanged.
        Label2.Text = 0.0
        Label3.Text = 0
        ' The call comes after the reset because the count-down entries overwrite Label2 with
        ' their starting time. Clearing Label2 after the call would start those rounds at 0, and
        ' the first tick would end them.
        ComboBox1_SelectedIndexChanged(ComboBox1, e)
        ' The empty Then branch means only the endless entry skips the timer. Every other text
        ' starts it, including text that matches no entry.
        If ComboBox1.Text = "エンドラス" Then
        Else
            ' If the text matches no entry, SCORE keeps its last value. With the initial 0, the
            ' first tick ends the round at once, because Label3 was just set to 0 and 0 >= 0 holds
            ' while TIME is 0.
            Timer1.Start()

        End If
        ' Starting a round swaps the menu controls for the refill button. The tick's end branches
        ' and Button3 swap them back.
        Button2.Visible = False
        Button1.Visible = True
        Label7.Visible = False
        ComboBox1.Visible = False
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Entries are matched by their exact displayed text, and a text that matches no branch
        ' leaves SCORE, TIME and Label2 as they were. The three count-up entries differ only in
        ' their target: 3000, 5000 or 10000 points, which Label6 shows.
        If ComboBox1.Text = "タイムアタック初級" Then
            SCORE = 3000
            TIME = 0
            Label6.Text = (SCORE)

        End If

        If ComboBox1.Text = "タイムアタック上級" Then
            SCORE = 5000
            TIME = 0
            Label6.Text = (SCORE)

        End If

        If ComboBox1.Text = "タイムアタック最上級" Then
            SCORE = 10000
            TIME = 0
            Label6.Text = (SCORE)

        End If

        ' Sets no TIME, so the previous value stays. Only a bad bottle's penalty reads it here,
        ' because Button2 does not start Timer1 for this entry.
        If ComboBox1.Text = "エンドラス" Then
            ' 999999 serves only as the target shown in Label6. No tick runs for this entry, so
            ' Label3 is never compared with it.
            SCORE = 999999
            Label6.Text = (SCORE)

        End If

        ' The count-down entries set TIME to 1, show 0 in Label6 and put the starting clock in
        ' Label2. They leave SCORE alone because the tick compares it only while TIME is 0.
        If ComboBox1.Text = "スコアアタック初級" Then
            TIME = 1
            Label6.Text = (0)
            Label2.Text = (40.0)
        End If

        If ComboBox1.Text = "スコアアタック中級" Then
            TIME = 1
            Label6.Text = (0)
            Label2.Text = (25.0)
        End If

        If ComboBox1.Text = "スコアアタック上級" Then
            TIME = 1
            Label6.Text = (0)
            Label2.Text = (10.0)
        End If


        ' This entry has the same settings as the one above: TIME 1 and a start at 10.0.
        If ComboBox1.Text = "ドキドキスコアアタック" Then
            TIME = 1
            Label6.Text = (0)
            Label2.Text = (10.0)
        End If

        ' The three remaining entries differ only in their starting clock: 60, 120 or 300. At 0.1
        ' per tick, 60.0 drops below 1.0 after about 590 plain ticks.
        If ComboBox1.Text = "暇人スコアアタック★☆☆" Then
            TIME = 1
            Label6.Text = (0)
            Label2.Text = (60.0)
        End If

        If ComboBox1.Text = "暇人スコアアタック★★☆" Then
            TIME = 1
            Label6.Text = (0)
            Label2.Text = (120.0)
        End If

        If ComboBox1.Text = "暇人スコアアタック★★★" Then
            TIME = 1
            Label6.Text = (0)
            Label2.Text = (300.0)
        End If

    End Sub


    ''' <summary>
    ''' Give-up stops the clock and restores the menu. Label2 and Label3 are left as they are until
    ''' the next start clears them, and Label6 shows 0 until a mode is picked or a round starts.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' TIME and SCORE keep their values here. After giving up a count-down round, TIME stays 1
        ' until an entry sets it again. Starting the endless entry next would therefore subtract
        ' each penalty from Label2.
        Timer1.Stop()
        Button2.Visible = True
        Button1.Visible = False
        Label7.Visible = True
        ComboBox1.Visible = True
        ' Label6 shows 0 until Button2 reapplies the entry or the player picks a new one. Count-up
        ' entries then show their target again.
        Label6.Text = 0

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Shows a fixed sequence of help message boxes one after another and changes no game
        ' state.
        MessageBox.Show("このゲームは・・・・。")
        MessageBox.Show("牛乳好きなボーツが、どこまで牛乳を飲めるかというゲームです。")
        MessageBox.Show("操作方法はとっても簡単です。")
        MessageBox.Show("白い牛乳か青い牛乳をクリックするだけ！！")
        MessageBox.Show("足りなくなったら、牛乳補給をクリック。")
        MessageBox.Show("黒い牛乳は、連打しないと復帰できないので注意！！")
        MessageBox.Show("モードについては・・・・")
        MessageBox.Show("時間内にどれだけ牛乳を飲めるかを競うタイムアタック！！！")
        MessageBox.Show("指定された本数をどれだけ早く飲めるのか！！スコアアタック！！")
        MessageBox.Show("永遠に牛乳天国のエンドラス・・・")
        MessageBox.Show("の三種類があります。")
        MessageBox.Show("無理だったらギブを押してください！")
        MessageBox.Show("じゃあ！！レッツ　ザ　ミルクッ！！")

    End Sub
End Class
