Public Class MatchingGameForm

#Region "Global Variables"

    'Constants
    Private Const NOT_CLICKED_YET As Integer = -1
    Private Const EMPTY As Integer = -1
    Private Const EASY_LEVEL_DELAY As Integer = 3000 'milliseconds
    Private Const MEDIUM_LEVEL_DELAY As Integer = 2000 'milliseconds
    Private Const DIFFICULT_LEVEL_DELAY As Integer = 1000 'milliseconds
    ''' <summary>
    ''' One bonus match plus four pairs, which equals the five pictures drawn per game.
    ''' </summary>
    Private Const MATCHES_NEEDED_TO_WIN As Integer = 5
    Private Const BONUS_POINTS_FOR_BONUS_PICTURE As Integer = 3
    Private Const PENALTY_FOR_WRONG_GUESS As Integer = 2
    ''' <summary>
    ''' A perfect game scores 3 + 4 × 1 = 7; each wrong guess costs 2, so two wrong guesses leave 3.
    ''' Points can go below zero.
    ''' </summary>
    Private Const POINTS_FOR_CORRECT_GUESS As Integer = 1

    'Key numeric variables 
    Private firstClickIndex As Integer 'stores the index into the picture boxes of the first click
    Private secondClickIndex As Integer 'store the index into the picture boxes of second click
    Private numMatches As Integer ' keep track of how many matches
    Private wrongGuesses As Integer 'keep track of how many wrong guesses
    Private points As Integer ' keep track of how many points collected
    Private bonusPictureIndex As Integer ' for the bonus picture
    Private difficulty As Integer ' store the delay based on difficulty level

    'Control related varialbles
    Private ignoreFurtherClicks As Boolean  'keeps track whether to allow further clicks or not

    'arrays
    Private pictureAlreadyMatched(0 To 8) As Boolean 'for each picture, keeps track of whether it is already matched or not
    Private randomPicIndices(0 To MATCHES_NEEDED_TO_WIN - 1) As Integer ' index of 5 randomly chosen pictures
    ''' <summary>
    ''' Values are indices into imageResource, or EMPTY before assignment.
    ''' </summary>
    Private indexOfPicInPictureBox(0 To 9 - 1) As Integer ' for a given cell index, which picture index it will carry. This index is into the array pictureIndex() defined below.

    'Collection of pictures
    Private imageResource As New List(Of Bitmap)  ' The list that holds all the images in the resources
    Private imageResourceKey As New List(Of String) 'the list that holds the names of each image as a key into the resource
    Private pictureBox As New List(Of PictureBox)  ' the list that holds all the picture boxes so we can easily access them

    'Sounds
    Private correctSound As New System.Media.SoundPlayer(My.Resources.correct)
    Private wrongSound As New System.Media.SoundPlayer(My.Resources.wrong)

    ''' <summary>
    ''' One popup instance is reused; a form shown with ShowDialog is hidden, not disposed, when
    ''' closed, so it can be shown again.
    ''' </summary>
    Private popup As PopupForm ' the popup form for the animation and message

    Private borderTitleBarAdjustment As New Point ' Offset value to accomodate form border and title bar width and height
    Private layoutPanelOffset As New Point ' Offset of the layout panel from the form's origin

#End Region

#Region "Event Handlers"

    Private Sub StartNewGameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startNewGameButton.Click

        ' The difficulty buttons stay disabled while a game runs; they are enabled again after a
        ' win or when the pictures are revealed.
        startNewGameButton.Enabled = False
        easyRadioButton.Enabled = False
        mediumRadioButton.Enabled = False
        difficultRadioButton.Enabled = False
        initializeGame()


        ' Enable to reveal picture button 
        revealPicturesButton.Enabled = True

    End Sub

    Private Sub revealPicturesButton_Click(sender As Object, e As EventArgs) Handles revealPicturesButton.Click
        ' If user clicks this, 
        revealPicturesButton.Enabled = False ' disable this button
        hidePicturesAgainTimer.Stop() ' a wrong pair still up stays revealed

        'flip all pictures' 
        For i As Integer = 0 To pictureBox.Count - 1
            pictureBox(i).Image = imageResource(indexOfPicInPictureBox(i)) 'pick the pictures in random order
            pictureBox(i).Enabled = True
        Next

        startNewGameButton.Enabled = True
        easyRadioButton.Enabled = True
        mediumRadioButton.Enabled = True
        difficultRadioButton.Enabled = True


    End Sub

    Private Sub MatchingGameForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim dictionaryEntry As DictionaryEntry ' to hold information for iterating through  resources

        ' Populate the resource collections and sort them as well
        For Each dictionaryEntry In My.Resources.ResourceManager.GetResourceSet(System.Globalization.CultureInfo.CurrentCulture, True, True)
            ' Exact type match, so only Bitmap entries are collected and every other resource is
            ' skipped.
            If (dictionaryEntry.Value.GetType().Equals(GetType(Bitmap))) Then ' Want only images from the resources
                imageResource.Add(dictionaryEntry.Value)
                imageResourceKey.Add(dictionaryEntry.Key)
            End If
        Next

        ' Sort(ascending order)the two lists according to the key of the image resource.
        Dim temp As String
        Dim tempBit As Bitmap
        For i As Integer = 0 To imageResource.Count - 1
            For j As Integer = i + 1 To imageResource.Count - 1
                ' Keys and images are swapped together so index i of both lists keeps naming the
                ' same resource. The sorted order decides which images fall outside the draw range
                ' in initializeGame.
                If imageResourceKey(i) > imageResourceKey(j) Then
                    temp = imageResourceKey(i)
                    imageResourceKey(i) = imageResourceKey(j)
                    imageResourceKey(j) = temp
                    tempBit = New Bitmap(imageResource(i))
                    imageResource(i) = imageResource(j)
                    imageResource(j) = tempBit
                End If
            Next
        Next

        ' Populate the picture box array
        pictureBox.Add(topLeftPictureBox)
        pictureBox.Add(topMiddlePictureBox)
        pictureBox.Add(topRightPictureBox)
        pictureBox.Add(middleLeftPictureBox)
        pictureBox.Add(middleMiddlePictureBox)
        pictureBox.Add(middleRightPictureBox)
        pictureBox.Add(bottomLeftPictureBox)
        pictureBox.Add(bottomMiddlePictureBox)
        pictureBox.Add(bottomRightPictureBox)

        ' Create a new popup form
        popup = New PopupForm()

        ' Adjust for the form border and the title bar
        Dim adjustmentForFormTitlebarAndBorder As Integer
        ' The width difference covers both side borders and is halved for one. Example: if Width
        ' exceeds ClientSize.Width by 16, one border is 8 and X is 16; with a height difference of
        ' 39, Y is 16 + 39 = 55.
        adjustmentForFormTitlebarAndBorder = (Me.Width - ClientSize.Width) / 2 ' width and height of the borders on both sides
        borderTitleBarAdjustment.X = 2 * adjustmentForFormTitlebarAndBorder
        borderTitleBarAdjustment.Y = 2 * adjustmentForFormTitlebarAndBorder + Me.Height - ClientSize.Height ' title bar height 

        ' Calculate the offset of the layout panel
        ' Add in an offset for the margin of the cell
        layoutPanelOffset.X = matchingGridTableLayoutPanel.Margin.Left
        layoutPanelOffset.Y = matchingGridTableLayoutPanel.Margin.Top


    End Sub

    ''' <summary>
    ''' A Windows Forms timer repeats until stopped, so Stop at the end makes this run once per
    ''' wrong guess.
    ''' </summary>
    Private Sub hidePicturesAgainTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles hidePicturesAgainTimer.Tick

        'Hide the two picturs again 
        pictureBox(firstClickIndex).Image = My.Resources.ZZZQuestionMark
        pictureBox(secondClickIndex).Image = My.Resources.ZZZQuestionMark

        'now allow further clicks
        For i As Integer = 0 To pictureBox.Count - 1
            pictureBox(i).Enabled = True
        Next

        ' Mark the firstClickIndex and secondClickIndex as empty
        firstClickIndex = NOT_CLICKED_YET
        secondClickIndex = NOT_CLICKED_YET


        'Stop the timer
        hidePicturesAgainTimer.Stop()

    End Sub

    Private Sub pictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles topLeftPictureBox.Click, topMiddlePictureBox.Click, topRightPictureBox.Click, middleLeftPictureBox.Click, middleMiddlePictureBox.Click, middleRightPictureBox.Click, bottomLeftPictureBox.Click, bottomMiddlePictureBox.Click, bottomRightPictureBox.Click

        ' Figure out which one of the pictures was clicked on and store it in myIndex       
        Dim myIndex As Integer ' index of the picture that is being clicked
        For i As Integer = 0 To pictureBox.Count - 1
            If sender.Equals(pictureBox(i)) Then
                myIndex = i
                Exit For
            End If
        Next


        ' If picture not matched yet
        If pictureAlreadyMatched(myIndex) = False Then

            'Flip the picture
            pictureBox(myIndex).Image = imageResource(indexOfPicInPictureBox(myIndex))

            'make the popup at the pictures's location, slightly adjusted
            popup.Location = pictureBox(myIndex).Location + Location + borderTitleBarAdjustment + layoutPanelOffset

            ' NOT_CLICKED_YET means no first pick is waiting; it is reset after every judged pair, in the timer
            ' tick and at game start.
            If firstClickIndex = NOT_CLICKED_YET Then ' If this is the first pick 


                ' The bonus cell matches on its own only as a first pick. Picked second, its
                ' picture differs from every other cell, so it always counts as a wrong guess.
                If myIndex = bonusPictureIndex Then ' The first pick is the bonus picture. So auto match 
                    pictureAlreadyMatched(bonusPictureIndex) = True

                    'popup stuff related to this 
                    correctSound.Play()
                    popup.rightWrongGameOverPictureBox.Image = My.Resources.ZZZCorrect
                    ' ShowDialog blocks until the popup closes, so the credit below is added only
                    ' afterwards; Play does not wait for the sound to finish.
                    popup.ShowDialog()

                    ' give credit to the user
                    numMatches += 1
                    points += BONUS_POINTS_FOR_BONUS_PICTURE

                Else ' The first pick is not bonus picture so no judgment pending 
                    firstClickIndex = myIndex ' store the index of the pick in the firstClickIndex
                End If

            Else ' Second pick, make a judgment
                ' A second click on the same cell is ignored and the first pick stays pending.
                If Not (myIndex = firstClickIndex) Then ' We definitely prevent double click from registering as a guess here. Also they will only increase points.

                    secondClickIndex = myIndex
                    'Disable all pictures
                    For i As Integer = 0 To pictureBox.Count - 1
                        ' Cells stay disabled while the pair is judged so no third pick can
                        ' arrive. On a wrong guess only the timer tick or "I quit" enables them
                        ' again; the tick needs both click indices still set.
                        pictureBox(i).Enabled = False
                    Next

                    ' Compares the image indices, not the cells, so any two cells holding the same
                    ' picture match.
                    If indexOfPicInPictureBox(firstClickIndex) = indexOfPicInPictureBox(secondClickIndex) Then ' users' guess is right

                        ' Mark the pictures as matched
                        pictureAlreadyMatched(firstClickIndex) = True
                        pictureAlreadyMatched(secondClickIndex) = True


                        'popup stuff related to this 
                        correctSound.Play()
                        popup.rightWrongGameOverPictureBox.Image = My.Resources.ZZZCorrect
                        popup.ShowDialog()

                        ' give credit to the user
                        numMatches += 1
                        points += POINTS_FOR_CORRECT_GUESS


                        'set the first and second click index back to not done, so the user can go back to the first pick state so the user can guess again
                        firstClickIndex = NOT_CLICKED_YET
                        secondClickIndex = NOT_CLICKED_YET

                        'now allow further clicks
                        For i As Integer = 0 To pictureBox.Count - 1
                            pictureBox(i).Enabled = True
                        Next


                    Else ' users' guess is wrong 

                        'popup stuff related to this 
                        wrongSound.Play()
                        popup.rightWrongGameOverPictureBox.Image = My.Resources.ZZZWrong
                        popup.ShowDialog()

                        ' Start the timer
                        hidePicturesAgainTimer.Interval = difficulty
                        hidePicturesAgainTimer.Start()

                        ' Mark this guess as wrong
                        wrongGuesses += 1

                        'Dock the users' score by taking penalty
                        points -= PENALTY_FOR_WRONG_GUESS


                    End If

                End If ' end of false pick state
                
            End If

            'Update the information on the screen
            matchesLabel.Text = numMatches
            wrongGuessesLabel.Text = wrongGuesses
            totalPointsLabel.Text = points

            If numMatches = MATCHES_NEEDED_TO_WIN Then
                'tell the user, asks to start a new game or exit
                MessageBox.Show("You have finally solved the puzzle. Your score is " & points & ".", "Game Over!")

                ' Reset the difficulty level button 
                revealPicturesButton.Enabled = False
                startNewGameButton.Enabled = True
                easyRadioButton.Enabled = True
                mediumRadioButton.Enabled = True
                difficultRadioButton.Enabled = True


            End If
        End If ' end of the If statement that states if the picture is matched 

    End Sub

#End Region

#Region "Game specific methods"

    ''' <summary>
    ''' Pictures are drawn from imageResource indices 0 to Count - 4 inclusive, so the last three
    ''' keys in sorted order never appear on the grid. At least eight images are needed; with fewer
    ''' than five values in that range the draw below never finishes.
    ''' </summary>
    Private Sub initializeGame()

        ' Pick 5 images at random and get the index into them
        fillArrayWithRandomIntegersWithoutRepetition(randomPicIndices, 0, imageResource.Count - 4, MATCHES_NEEDED_TO_WIN)

        ' Hide all images and set it not done for all images
        For i As Integer = 0 To 8 Step 1
            ' Hide the pic
            pictureBox(i).Image = My.Resources.ZZZQuestionMark
            ' Mark it as yet to be matched
            pictureAlreadyMatched(i) = False
            'Mark them as not assigned
            indexOfPicInPictureBox(i) = EMPTY

        Next

        ' Now assign the pictures to the pictureBox randomly

        ' First give a picture to a randomly chosen picturebox out of 9 to the bonus picture just once
        bonusPictureIndex = randomInteger(0, 8)
        ' randomPicIndices(0) goes only to this cell and the five drawn indices are distinct, so
        ' the bonus picture has no partner on the grid.
        indexOfPicInPictureBox(bonusPictureIndex) = randomPicIndices(0)

        ' Let min and max be two randomly chosen picturebox number that do not already carry a four and do not have the same index.Give them the last found  pic index
        Dim min, max As Integer
        Dim picIndex As Integer = 1 ' index into the random pic array
        ' Draws two cells at a time until they are distinct and both empty. One bonus cell plus
        ' four pairs fills all nine cells. For the last pair only two cells are free, so a draw
        ' succeeds with chance 2 in 81, about 40 tries on average.
        Do
            min = randomInteger(0, 8)
            max = randomInteger(0, 8)
            If (min <> max) And (indexOfPicInPictureBox(min) = EMPTY) And (indexOfPicInPictureBox(max) = EMPTY) Then
                indexOfPicInPictureBox(min) = randomPicIndices(picIndex)
                indexOfPicInPictureBox(max) = randomPicIndices(picIndex)
                picIndex += 1
            End If
        Loop While picIndex <= MATCHES_NEEDED_TO_WIN - 1

        ' Mark the firstClickIndex and secondClickIndex as empty
        firstClickIndex = NOT_CLICKED_YET
        secondClickIndex = NOT_CLICKED_YET

        ' Mark the counters to zero and initialize the labels as well
        numMatches = 0
        wrongGuesses = 0
        points = 0

        ' Set the difficulty level from radio buttons

        If easyRadioButton.Checked Then
            difficulty = EASY_LEVEL_DELAY
        ElseIf mediumRadioButton.Checked Then
            difficulty = MEDIUM_LEVEL_DELAY
        Else
            difficulty = DIFFICULT_LEVEL_DELAY
        End If

        ' Initilaize the labels
        matchesLabel.Text = "0"
        wrongGuessesLabel.Text = "0"
        totalPointsLabel.Text = "0"
    End Sub

    ' Pick nonrepeating random integers within the limits given
    Private Sub fillArrayWithRandomIntegersWithoutRepetition(ByRef A() As Integer, ByVal lowest As Integer, ByVal highest As Integer, ByVal howMany As Integer)

        Dim number As Integer 'next random number

        ' Precondition: highest - lowest + 1 must be at least howMany, or the retry loop never
        ' ends. Only A(0) to A(i - 1) are checked, so values left from an earlier game do not
        ' block a draw.
        For i As Integer = 0 To howMany - 1 Step 1
            Dim found As Boolean ' keep track of whether a new random number was reached
            Do
                found = False
                number = randomInteger(lowest, highest) ' Pick a random number 
                For j As Integer = 0 To i - 1 Step 1 'check if this random number is already in the array
                    If number = A(j) Then
                        found = True
                    End If
                Next
            Loop While found = True ' continue looping in the outer loop until you find a brand new random number

            ' Before moving to the next,now found a number, assign it to the next available seat.
            A(i) = number
        Next


    End Sub


    Public Function randomInteger(ByVal Min As Integer, ByVal Max As Integer) As Integer
        ' Static keeps one generator for the form, so calls made in quick succession do not each
        ' create a new clock-seeded generator and repeat the same value.
        Static Generator As System.Random = New System.Random() ' A random number generating variable
        ' Next excludes its upper bound, so Max + 1 makes Max itself a possible result, e.g.
        ' randomInteger(0, 8) gives 0 to 8.
        Return Generator.Next(Min, Max + 1)
    End Function

#End Region

End Class
