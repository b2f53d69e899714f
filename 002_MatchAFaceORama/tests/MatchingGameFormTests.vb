' Plays the game through MatchingGameForm as the program joins it: the form is shown so that Load
' runs, buttons are pressed with PerformClick and cells clicked through their own Click event. The
' popup closes itself; the "Game Over!" box is closed the way a person would.
Public Class MatchingGameFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so each test gets its own freshly
    ''' created form and starts from the form's initial state.
    ''' </summary>
    Private ReadOnly form As New Match_A_Face_O_Rama.MatchingGameForm()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing a form shown with ShowDialog only hides it, so the reused popup stays alive
        ' after each pick and must be disposed here along with the game form.
        Field(Of Form)("popup").Dispose()
        form.Dispose()
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Reads a private instance field of the game form by name; a wrong name makes GetField return
    ''' Nothing and the test fails with a NullReferenceException, not an assertion.
    ''' </summary>
    Private Function Field(Of T)(ByVal name As String) As T
        Return CType(GetType(Match_A_Face_O_Rama.MatchingGameForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), T)
    End Function

    Private ReadOnly Property Cells As List(Of PictureBox)
        Get
            Return Field(Of List(Of PictureBox))("pictureBox")
        End Get
    End Property

    ' For each cell, the index of its picture in the form's sorted list of pictures.
    Private ReadOnly Property PictureOf As Integer()
        Get
            Return Field(Of Integer())("indexOfPicInPictureBox")
        End Get
    End Property

    Private ReadOnly Property BonusCell As Integer
        Get
            Return Field(Of Integer)("bonusPictureIndex")
        End Get
    End Property

    Private ReadOnly Property PopupImage As Image
        Get
            Return Field(Of Match_A_Face_O_Rama.PopupForm)("popup").rightWrongGameOverPictureBox.Image
        End Get
    End Property

    Private Sub ClickCell(ByVal cell As Integer)
        ' PictureBox has no PerformClick, so the protected OnClick is invoked to raise the cell's
        ' Click event as a real click would; a pick that shows the modal popup returns only after
        ' the popup closes itself.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Cells(cell), {EventArgs.Empty})
    End Sub

    ' The two cells of each pair, bonus cell left out.
    Private Function Pairs() As List(Of Integer())
        ' Read once so the reflection lookup is not repeated for each of the nine cells.
        Dim bonus = BonusCell
        ' GroupBy keeps first-appearance order, so with PictureOf = {3,1,0,3,4,1,2,0,2} and bonus
        ' cell 4 the result is {0,3}, {1,5}, {2,7}, {6,8}.
        Return Enumerable.Range(0, 9).Where(Function(c) c <> bonus).GroupBy(Function(c) PictureOf(c)).Select(Function(g) g.ToArray()).ToList()
    End Function

    ' The placeholder pictures are each one plain colour, and the resource manager hands out a new
    ' Bitmap on every read, so two pictures are the same when their colours are.
    Private Shared Function SamePicture(ByVal a As Image, ByVal b As Image) As Boolean
        ' Pixel (1,1) assumes both images are at least 2×2.
        Return CType(a, Bitmap).GetPixel(1, 1) = CType(b, Bitmap).GetPixel(1, 1)
    End Function

    Private Sub AssertCounters(ByVal matches As String, ByVal wrong As String, ByVal points As String)
        ' Comparing the three labels as one array makes a failure report all counters together.
        Assert.Equal({matches, wrong, points}, {form.matchesLabel.Text, form.wrongGuessesLabel.Text, form.totalPointsLabel.Text})
    End Sub

    Private Sub AssertGameOpenToStart(ByVal open As Boolean)
        ' While a game runs, only the reveal button is usable; between games it is the other way
        ' round.
        Assert.Equal({open, open, open, open, Not open}, {form.startNewGameButton.Enabled, form.easyRadioButton.Enabled, form.mediumRadioButton.Enabled, form.difficultRadioButton.Enabled, form.revealPicturesButton.Enabled})
    End Sub

#End Region

#Region "The jobs"

    <Fact>
    Public Sub StartShowsHiddenGridStatisticsAndDifficulty()
        Assert.Equal("Match-A-Face-O-Rama", form.Text)
        Assert.Equal(9, Cells.Count)
        Assert.All(Cells, Sub(cell) Assert.Null(cell.Image))
        Assert.True(form.mediumRadioButton.Checked)
        AssertGameOpenToStart(True)
    End Sub

    <Fact>
    Public Sub StartNewGameHidesEveryCellAndResetsTheCounters()
        form.startNewGameButton.PerformClick()

        Assert.All(Cells, Sub(cell) Assert.True(SamePicture(Global.Match_A_Face_O_Rama.My.Resources.ZZZQuestionMark, cell.Image)))
        ' Four pairs plus the bonus picture give five distinct pictures.
        Assert.Equal(5, PictureOf.Distinct().Count())
        AssertCounters("0", "0", "0")
        AssertGameOpenToStart(False)
    End Sub

    <Fact>
    Public Sub RightPairStaysUpAndScores()
        form.startNewGameButton.PerformClick()
        Dim pair = Pairs()(0)

        ClickCell(pair(0))
        ClickCell(pair(1))

        Dim faces = Field(Of List(Of Bitmap))("imageResource")
        ' Assert.Same checks that the cell shows the very Bitmap held in the form's list.
        Assert.Same(faces(PictureOf(pair(0))), Cells(pair(0)).Image)
        Assert.Same(faces(PictureOf(pair(1))), Cells(pair(1)).Image)
        Assert.True(SamePicture(Global.Match_A_Face_O_Rama.My.Resources.ZZZCorrect, PopupImage))
        ' The popup is expected to appear over the second picked cell, checked by comparing screen
        ' rectangles.
        Assert.True(Cells(pair(1)).RectangleToScreen(Cells(pair(1)).ClientRectangle).IntersectsWith(Field(Of Form)("popup").Bounds))
        AssertCounters("1", "0", "1")
        Assert.All(Cells, Sub(cell) Assert.True(cell.Enabled))
    End Sub

    <Fact>
    Public Sub WrongPairCostsPointsAndHidesAfterTheDelay()
        form.startNewGameButton.PerformClick()
        Dim pairs = Me.Pairs()

        ClickCell(pairs(0)(0))
        ' The first cells of two different pairs never match, so this is always a wrong pick.
        ClickCell(pairs(1)(0))

        Assert.True(SamePicture(Global.Match_A_Face_O_Rama.My.Resources.ZZZWrong, PopupImage))
        ' A wrong guess costs two points, taking the total from 0 to -2.
        AssertCounters("0", "1", "-2")
        Assert.All(Cells, Sub(cell) Assert.False(cell.Enabled))
        ' Medium is the default level, hence a 2000 ms hide delay.
        Assert.Equal(2000, form.hidePicturesAgainTimer.Interval)

        Dim deadline = DateTime.Now.AddSeconds(10)
        ' Pumping messages lets the hide timer tick; the loop ends when cell 0 is enabled again,
        ' and the ten-second deadline keeps a broken timer from hanging the run.
        While Not Cells(0).Enabled AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.All(Cells, Sub(cell) Assert.True(cell.Enabled))
        Assert.True(SamePicture(Global.Match_A_Face_O_Rama.My.Resources.ZZZQuestionMark, Cells(pairs(0)(0)).Image))
        Assert.True(SamePicture(Global.Match_A_Face_O_Rama.My.Resources.ZZZQuestionMark, Cells(pairs(1)(0)).Image))
    End Sub

    <Fact>
    Public Sub BonusCellAsFirstPickMatchesAtOnceForThreePoints()
        form.startNewGameButton.PerformClick()

        ClickCell(BonusCell)
        ' The counters show one match only, so the repeated click on the bonus cell adds nothing.
        ClickCell(BonusCell)

        Assert.True(SamePicture(Global.Match_A_Face_O_Rama.My.Resources.ZZZCorrect, PopupImage))
        AssertCounters("1", "0", "3")
    End Sub

    <Fact>
    Public Sub FifthMatchEndsTheGame()
        form.startNewGameButton.PerformClick()
        ' The bonus gives the first match and 3 points; three pairs make 4 matches and 6 points,
        ' and the fourth pair makes the fifth match with 3 + 4 = 7 points.
        ClickCell(BonusCell)
        Dim pairs = Me.Pairs()
        For Each pair In pairs.Take(3)
            ClickCell(pair(0))
            ClickCell(pair(1))
        Next

        Dim closed As New List(Of String)
        ' The Game Over box is modal, so the last ClickCell would not return; this timer ticks
        ' inside that modal loop and closes the box. The title filter skips the popup, and ToList
        ' copies OpenForms before closing changes it.
        Using closer As New Timer() With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = "Game Over!").ToList()
                                            closed.Add(open.Text)
                                            open.Close()
                                        Next
                                    End Sub
            closer.Start()
            ClickCell(pairs(3)(0))
            ClickCell(pairs(3)(1))
        End Using

        Assert.Equal({"Game Over!"}, closed)
        AssertCounters("5", "0", "7")
        AssertGameOpenToStart(True)
    End Sub

    <Fact>
    Public Sub QuittingRevealsEveryPicture()
        form.startNewGameButton.PerformClick()

        form.revealPicturesButton.PerformClick()

        Dim faces = Field(Of List(Of Bitmap))("imageResource")
        For cell = 0 To 8
            Assert.Same(faces(PictureOf(cell)), Cells(cell).Image)
        Next
        AssertGameOpenToStart(True)
    End Sub

#End Region

#Region "The rules the jobs rest on"

    <Fact>
    Public Sub QuittingWhileAWrongPairIsUpEndsItsHideDelay()
        ' Difficult sets the shortest delay, 1000 ms, so the 1.5 s wait below passes it.
        form.difficultRadioButton.Checked = True
        ' Covers quitting alone and quitting followed by an immediate new game.
        For Each startAgainAtOnce In {True, False}
            form.startNewGameButton.PerformClick()
            Dim pairs = Me.Pairs()
            ClickCell(pairs(0)(0))
            ClickCell(pairs(1)(0))

            form.revealPicturesButton.PerformClick()
            If startAgainAtOnce Then form.startNewGameButton.PerformClick()
            ' Snapshot of the pictures; if the old hide timer still fired, they would differ after
            ' the wait.
            Dim shown = Cells.Select(Function(cell) cell.Image).ToList()
            Dim waitPastDelay = DateTime.Now.AddSeconds(1.5)
            While DateTime.Now < waitPastDelay
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While

            Assert.Equal(shown, Cells.Select(Function(cell) cell.Image))
            Assert.All(Cells, Sub(cell) Assert.True(cell.Enabled))
        Next
    End Sub

    <Fact>
    Public Sub NewGameHoldsOneBonusAndFourPairsOfFacePictures()
        Dim keys = Field(Of List(Of String))("imageResourceKey")
        ' Twenty games sample the random layout; each is ended with the reveal button before the
        ' next starts.
        For game = 1 To 20
            form.startNewGameButton.PerformClick()

            ' No cell may get a ZZZ picture, the names used for the question mark and popup
            ' pictures.
            Assert.All(PictureOf, Sub(picture) Assert.False(keys(picture).StartsWith("ZZZ")))
            ' The bonus picture must occur in exactly one cell.
            Assert.Single(PictureOf, PictureOf(BonusCell))
            Assert.Equal(4, Pairs().Count)
            Assert.All(Pairs(), Sub(pair) Assert.Equal(2, pair.Length))
            form.revealPicturesButton.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub SecondClickOnTheFirstPickIsIgnored()
        form.startNewGameButton.PerformClick()
        Dim pair = Pairs()(0)

        ClickCell(pair(0))
        ' Clicking the already chosen cell must not count as the second pick.
        ClickCell(pair(0))
        AssertCounters("0", "0", "0")
        Assert.All(Cells, Sub(cell) Assert.True(cell.Enabled))

        ClickCell(pair(1))
        AssertCounters("1", "0", "1")
    End Sub

    <Fact>
    Public Sub BonusCellPickedSecondIsAWrongGuess()
        form.startNewGameButton.PerformClick()

        ClickCell(Pairs()(0)(0))
        ' The bonus scores only as a first pick; picked second, it counts as a wrong guess.
        ClickCell(BonusCell)

        Assert.True(SamePicture(Global.Match_A_Face_O_Rama.My.Resources.ZZZWrong, PopupImage))
        AssertCounters("0", "1", "-2")
    End Sub

    <Fact>
    Public Sub EachDifficultySetsItsHideDelay()
        ' Each level is paired with the hide delay in milliseconds that the private difficulty
        ' field is expected to hold.
        For Each level In {(form.easyRadioButton, 3000), (form.mediumRadioButton, 2000), (form.difficultRadioButton, 1000)}
            level.Item1.Checked = True
            form.startNewGameButton.PerformClick()
            Assert.Equal(level.Item2, Field(Of Integer)("difficulty"))
            form.revealPicturesButton.PerformClick()
        Next
    End Sub

#End Region

End Class
