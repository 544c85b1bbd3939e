<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job of the game (../shared/jobs.md), each through Form1 as the program starts it and
''' through its own controls, the way a player uses them.
''' </summary>
Public Class GameTests
    Implements IDisposable

    ''' <summary>The layouts in which each bottle's click handler counts it as bad, bottle 1 first.</summary>
    Private Shared ReadOnly BadIn As Integer()() = {
        ({1, 2, 5, 6, 9}), ({2, 3, 4, 5, 9, 10}), ({2, 4, 6, 7, 10}), ({3, 4, 9, 10}), ({1, 3, 5, 6, 9, 10})}

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this initializer gives every test a freshly
    ''' started window, and Dispose releases it afterwards.
    ''' </summary>
    Private form As WindowsApplication1.Form1 = Start()
    ''' <summary>
    ''' Every form other than the game window that the timer has seen, so Count is the number of
    ''' boxes opened so far in the test; Contains stops a box that is still closing from being
    ''' counted twice.
    ''' </summary>
    Private ReadOnly boxes As New List(Of Form)
    ''' <summary>
    ''' Ticks as often as the message loop allows, including the loop a modal box runs itself, so a
    ''' box is closed while the game's call that opened it is still waiting.
    ''' </summary>
    Private WithEvents closer As New Timer With {.Interval = 1, .Enabled = True}

    ''' <summary>Starts the game as the program does: MyApplication names the main form, which is shown.</summary>
    Private Shared Function Start() As WindowsApplication1.Form1
        ' MyApplication is not public, so it is created by reflection with nonpublic constructors
        ' allowed (the True argument).
        Dim app = Activator.CreateInstance(GetType(WindowsApplication1.Form1).Assembly.GetType("WindowsApplication1.My.MyApplication"), True)
        ' Calling the application's own hook, rather than New Form1, keeps whatever setup it does
        ' when it assigns MainForm.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim main As WindowsApplication1.Form1 = app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        main.Show()
        ' Lets Load and the first paint finish before the test reads any control.
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Dismisses each message box as it opens, and keeps it for counting.</summary>
    Private Sub closer_Tick(sender As Object, e As EventArgs) Handles closer.Tick
        ' ToList takes a copy first, because Close removes the box from OpenForms while the loop
        ' runs.
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not TypeOf box Is WindowsApplication1.Form1 AndAlso Not boxes.Contains(box) Then
                boxes.Add(box)
                box.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stops the timer before the window it dismisses boxes for is released.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Finds only controls placed directly on the form, by their designer names.
    ''' </summary>
    Private Function C(name As String) As Control
        Return form.Controls(name)
    End Function

    Private Function Clock() As Double
        Return CDbl(C("Label2").Text)
    End Function

    Private Function Layout() As Integer
        ' PATTERN holds the layout drawn last, read from the private field, and BadIn is indexed
        ' by it.
        Return GetType(WindowsApplication1.Form1).GetField("PATTERN", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
    End Function

    Private Sub Click(button As String)
        ' PerformClick does nothing on a hidden button, so a refill has no effect while the menu
        ' is shown.
        CType(C(button), Button).PerformClick()
    End Sub

    Private Sub Drink(bottle As Integer)
        ' PictureBox has no PerformClick, so the protected OnClick is invoked; it raises Click
        ' even when the bottle is hidden.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(C("PictureBox" & bottle), {EventArgs.Empty})
    End Sub

    Private Sub Choose(item As String)
        CType(C("ComboBox1"), ComboBox).SelectedItem = item
    End Sub

    ''' <summary>Runs the message loop until the condition holds, or says False once the time is out.</summary>
    Private Shared Function Pump(condition As Func(Of Boolean), Optional milliseconds As Integer = 2000) As Boolean
        ' Pump only returns False on timeout, which lets a test assert that something does not
        ' happen within a time, as with 300 ms below.
        Dim watch = Stopwatch.StartNew()
        Do Until condition()
            If watch.ElapsedMilliseconds > milliseconds Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    ''' <summary>Refills until the drawn layout is one that is wanted.</summary>
    Private Sub RefillUntil(wanted As Func(Of Integer, Boolean))
        ' The condition itself clicks refill, so each pass of the pump draws a new layout until
        ' one is wanted or 5000 ms pass.
        Assert.True(Pump(Function()
                             Click("Button1")
                             Return wanted(Layout())
                         End Function, 5000))
    End Sub

    ''' <summary>Drinks plain good bottles, refilling as needed, until the points are reached; the clock does not tick meanwhile.</summary>
    Private Sub DrinkUntil(points As Integer)
        For refill = 1 To 100
            Click("Button1")
            For bottle = 1 To 5
                ' Points are checked before each drink, so the loop stops exactly on the target; a
                ' target that is not a multiple of 100 is never met.
                If C("Label3").Text = points.ToString() Then Return
                ' Layout 10 and bad bottles are skipped, so each drink adds 100 points and opens
                ' no box; no DoEvents runs, so the clock's timer never fires.
                If Layout() <> 10 AndAlso Not BadIn(bottle - 1).Contains(Layout()) Then Drink(bottle)
            Next
        Next
    End Sub

    Private Shared Function Colour(bottle As Control) As Color
        ' A bottle's colour is read from the top-left pixel of its background image.
        Return CType(bottle.BackgroundImage, Bitmap).GetPixel(0, 0)
    End Function

    ''' <summary>
    ''' The start button, difficulty list and Label7 are shown only with the menu, and the refill
    ''' button only without it.
    ''' </summary>
    Private Sub AssertMenu(shown As Boolean)
        Assert.Equal(shown, C("Button2").Visible)
        Assert.Equal(shown, C("ComboBox1").Visible)
        Assert.Equal(shown, C("Label7").Visible)
        Assert.Equal(Not shown, C("Button1").Visible)
    End Sub

    <Fact>
    Public Sub StartOpensTheWindowWithFiveWhiteBottles()
        Assert.Equal("dalmenex", form.Text)
        Assert.True(form.Visible)
        AssertMenu(True)
        Assert.Equal(11, CType(C("ComboBox1"), ComboBox).Items.Count)
        ' Points, target and clock, in that order.
        Assert.Equal({"0", "5000", "0.000"}, {C("Label3").Text, C("Label6").Text, C("Label2").Text})
        Assert.NotNull(CType(C("PictureBox6"), PictureBox).Image)
        Assert.NotNull(CType(C("PictureBox7"), PictureBox).Image)
        For bottle = 1 To 5
            Assert.Equal(Color.White.ToArgb(), Colour(C("PictureBox" & bottle)).ToArgb())
        Next
    End Sub

    <Fact>
    Public Sub ChoosingADifficultySetsTheTargetOrTheClock()
        Choose("エンドラス")
        Assert.Equal("999999", C("Label6").Text)
        Choose("タイムアタック上級")
        Assert.Equal("5000", C("Label6").Text)
        Choose("スコアアタック初級")
        Assert.Equal({"0", "40"}, {C("Label6").Text, C("Label2").Text})
    End Sub

    <Fact>
    Public Sub StartingARoundHidesTheMenuAndRunsTheClockExceptInEndless()
        Choose("スコアアタック初級")
        Click("Button2")
        AssertMenu(False)
        ' A score-attack round counts down from 40, so the clock must drop below 40 within two
        ' seconds.
        Assert.True(Pump(Function() Clock() < 40))

        form.Dispose()
        form = Start()
        Choose("エンドラス")
        Click("Button2")
        AssertMenu(False)
        ' The clock staying at 0 for 300 ms shows it does not run in endless mode.
        Assert.False(Pump(Function() Clock() <> 0, 300))
    End Sub

    <Fact>
    Public Sub RefillShowsEveryBottleAgainInItsLayoutsColours()
        Choose("エンドラス")
        Click("Button2")
        Drink(1)
        Assert.False(C("PictureBox1").Visible)
        Dim seen As New HashSet(Of Integer)
        RefillUntil(Function(drawn)
                        For bottle = 1 To 5
                            Dim bad = BadIn(bottle - 1).Contains(drawn)
                            Assert.True(C("PictureBox" & bottle).Visible)
                            Assert.Equal(If(bad, Color.Black, If(drawn = 10, Color.Blue, Color.White)).ToArgb(), Colour(C("PictureBox" & bottle)).ToArgb())
                        Next
                        Return seen.Add(drawn) AndAlso seen.Count = 11
                    End Function)
    End Sub

    <Fact>
    Public Sub DrinkingPaysForGoodBottlesAndPunishesBadOnes()
        Choose("エンドラス")
        Click("Button2")
        ' Every bottle of the starting layout is good: five drinks at 100 points each make 500.
        For bottle = 1 To 5
            Drink(bottle)
            Assert.False(C("PictureBox" & bottle).Visible)
        Next
        Assert.Equal("500", C("Label3").Text)

        ' In layout 10 only bottle 1 is good, and it pays 1000, so 500 becomes 1500.
        RefillUntil(Function(drawn) drawn = 10)
        Drink(1)
        Assert.Equal("1500", C("Label3").Text)
        For bottle = 2 To 5
            Drink(bottle)
            Assert.True(C("PictureBox" & bottle).Visible)
        Next
        ' Each bad bottle stays visible, adds no points, opens 43 boxes and adds 0.369 to the
        ' clock: four give 172 boxes and 1.476.
        Assert.Equal(4 * 43, boxes.Count)
        Assert.Equal("1500", C("Label3").Text)
        Assert.Equal(4 * 0.369, Clock(), 6)

        ' A layout where bottle 1 is bad, so a fifth bad drink brings 215 boxes and 1.845.
        RefillUntil(Function(drawn) BadIn(0).Contains(drawn))
        Drink(1)
        Assert.Equal(5 * 43, boxes.Count)
        Assert.True(C("PictureBox1").Visible)
        Assert.Equal(5 * 0.369, Clock(), 6)
    End Sub

    <Fact>
    Public Sub TimeAttackEndsWhenThePointsReachTheTarget()
        Choose("タイムアタック初級")
        Click("Button2")
        DrinkUntil(2900)
        ' At 2900 the target of 3000 is not yet reached, and no box opens.
        Assert.False(Pump(Function() boxes.Count > 0, 300))
        DrinkUntil(3000)
        Assert.True(Pump(Function() C("Button2").Visible))
        Assert.Equal(2, boxes.Count)
        AssertMenu(True)
        Assert.Equal({"0", "0"}, {C("Label3").Text, C("Label2").Text})
        Assert.False(Pump(Function() Clock() <> 0, 300))
    End Sub

    <Fact>
    Public Sub ScoreAttackEndsBelowOneSecondAndTheSameModeStartsAgain()
        Choose("スコアアタック上級")
        Click("Button2")
        ' The game counts down from whatever the label holds, so writing 1.1 skips to the end of
        ' the round.
        C("Label2").Text = "1.1"
        Assert.True(Pump(Function() Clock() < 1.05))
        Assert.Equal(0, boxes.Count)
        Assert.True(Pump(Function() Clock() < 0.95))
        ' Dropping below one second opens three boxes, ends the round and clears points and clock.
        Assert.Equal(3, boxes.Count)
        AssertMenu(True)
        Assert.Equal({"0", "0"}, {C("Label3").Text, C("Label2").Text})
        Assert.False(Pump(Function() Clock() <> 0, 300))

        ' The chosen difficulty is kept, so starting again runs the clock down from 10.
        Click("Button2")
        Assert.True(Pump(Function() Clock() < 10))
        Assert.True(Clock() > 9)
        Assert.Equal(3, boxes.Count)
    End Sub

    <Fact>
    Public Sub GivingUpStopsTheClockAndKeepsThePointsUntilTheNextRound()
        Choose("タイムアタック初級")
        Click("Button2")
        Drink(1)
        Assert.True(Pump(Function() Clock() > 0))
        ' Giving up shows the menu and a target of 0, but keeps the 100 points and the stopped
        ' clock.
        Click("Button3")
        AssertMenu(True)
        Assert.Equal({"0", "100"}, {C("Label6").Text, C("Label3").Text})
        Dim stopped = Clock()
        Assert.False(Pump(Function() Clock() <> stopped, 300))
        Assert.NotEqual(0, stopped)

        Click("Button2")
        Assert.Equal({"3000", "0"}, {C("Label6").Text, C("Label3").Text})
        Assert.True(Clock() < stopped)
    End Sub

    <Fact>
    Public Sub HelpShowsThirteenBoxes()
        ' Each box opens only after the timer has closed the one before, so all 13 are counted
        ' when the click returns.
        Click("Button4")
        Assert.Equal(13, boxes.Count)
    End Sub

    <Fact>
    Public Sub StartingWithNoDifficultyEndsTheRoundAtTheFirstTick()
        ' With no difficulty chosen, the first tick ends the round with two boxes and a clock of
        ' "0".
        Click("Button2")
        Assert.True(Pump(Function() C("Button2").Visible))
        Assert.Equal(2, boxes.Count)
        Assert.Equal("0", C("Label2").Text)
    End Sub
End Class
