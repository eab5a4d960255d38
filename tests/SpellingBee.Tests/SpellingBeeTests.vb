' Each test sets up and checks on one thread, since the default form instances are per thread.
Public Class SpellingBeeTests
    Implements IDisposable

    ''' <summary>
    ''' Shortcut to the project's default form instances; each property makes a new form when read
    ''' after being set to Nothing, and setting one to Nothing disposes it.
    ''' </summary>
    Private ReadOnly Property Forms As Spelling_Bee.My.MyProject.MyForms
        Get
            Return Spelling_Bee.My.MyProject.Forms
        End Get
    End Property
    ''' <summary>
    ''' Messages the quiz's stat label may show after a right answer; the tests check for one of
    ''' these after a right answer and for none after a wrong one.
    ''' </summary>
    Private ReadOnly Praise As String() = {"Way To Go", "Excellent", "You Rock", "You are a spelling wizard", "Thats Right", "Correct"}

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing all three default instances makes the next test build fresh forms instead of
        ' reusing state from this one.
        Forms.LookUp = Nothing
        Forms.SPQUIZ = Nothing
        Forms.Form1 = Nothing
    End Sub

    ' Answers the word just pronounced with the given text and presses Check.
    Private Function Answer(ByVal spell As Func(Of String, String)) As String
        ' After SPQUIZ's Button1 is pressed, the drawn word is read back as Form1's list
        ' selection, which the test treats as the word just pronounced.
        Forms.SPQUIZ.Button1.PerformClick()
        Dim word As String = Forms.Form1.ListBox1.SelectedItem
        Forms.SPQUIZ.TextBox1.Text = spell(word)
        Forms.SPQUIZ.Button2.PerformClick()
        Return word
    End Function

    ' Closes the form and returns the text of the message box that it opens, closing that too.
    Private Function CloseAndReadMessage(ByVal form As Form) As String
        Dim shown As String = Nothing
        ' Polls every 100 ms for the message box. An open form whose type comes from a different
        ' assembly than the closed form's is taken to be the box, and its text is read from the
        ' non-public field msgbox_text.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.GetType().Assembly IsNot form.GetType().Assembly Then
                                           shown = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)
                                           timer.Stop()
                                           open.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        ' The tick handler runs inside the modal loop of the box shown during closing, so by the
        ' time Close returns the box has been read and closed.
        form.Close()
        timer.Dispose()
        Return shown
    End Function

    <Fact>
    Public Sub StartOpensMainWindowWithWordListWhoseButtonOpensTheTest()
        Dim app As Object = Spelling_Bee.My.MyProject.Application
        ' Calls the protected startup hook that the Visual Basic application framework runs. The
        ' next line checks that this hook chose Form1 as the main form.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.Same(Forms.Form1, app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
        Forms.Form1.Show()
        Assert.True(Forms.Form1.ListBox1.Items.Count > 1)
        Forms.Form1.Button1.PerformClick()
        Assert.True(Forms.SPQUIZ.Visible)
        Assert.False(Forms.Form1.Visible)
    End Sub

    <Fact>
    Public Sub CheckScoresRightSpellingInAnyCaseAndTakesAPointForWrongOrEmpty()
        Forms.Form1.Show()
        Forms.Form1.Button1.PerformClick()
        ' An upper-cased answer still counts as right, so the comparison ignores case. The score
        ' goes from 0 to 1 and rightword stays empty.
        Answer(Function(w) w.ToUpper())
        Assert.True(Forms.SPQUIZ.Button3.Enabled)
        Assert.Equal("1", Forms.SPQUIZ.score.Text)
        Assert.Contains(Forms.SPQUIZ.stat.Text, Praise)
        Assert.Equal("", Forms.SPQUIZ.rightword.Text)

        ' A wrong answer takes a point, from 1 to 0, and rightword shows the correct word.
        Dim word As String = Answer(Function(w) w & "x")
        Assert.Equal("0", Forms.SPQUIZ.score.Text)
        Assert.Equal(word, Forms.SPQUIZ.rightword.Text)
        Assert.DoesNotContain(Forms.SPQUIZ.stat.Text, Praise)
        ' An empty answer counts as wrong too, taking the score from 0 to -1.
        word = Answer(Function(w) "")
        Assert.Equal("-1", Forms.SPQUIZ.score.Text)
        Assert.Equal(word, Forms.SPQUIZ.rightword.Text)
    End Sub

    <Fact>
    Public Sub ClosingTheTestBringsBackMainWindowWithVerdict()
        Forms.Form1.Show()
        Forms.Form1.Button1.PerformClick()
        Answer(Function(w) w)
        ' After one right answer the verdict is "Good", Form1 comes back, and the list selection
        ' returns to the first item.
        Assert.Equal("Good", CloseAndReadMessage(Forms.SPQUIZ))
        Assert.True(Forms.Form1.Visible)
        Assert.Equal(0, Forms.Form1.ListBox1.SelectedIndex)

        Forms.Form1.Button1.PerformClick()
        Answer(Function(w) w)
        ' A right answer followed by an empty one gives the other verdict.
        Answer(Function(w) "")
        Assert.Equal("Learn More Spellings from the list", CloseAndReadMessage(Forms.SPQUIZ))
    End Sub

    <Fact>
    Public Sub PronounceDrawsEveryWordOfTheList()
        Forms.Form1.ListBox1.Items.Clear()
        Forms.Form1.ListBox1.Items.AddRange(New Object() {"cat", "dog"})
        Forms.Form1.Show()
        Forms.Form1.Button1.PerformClick()
        Dim drawn As New HashSet(Of String)
        ' With two words and 40 draws, the chance of never drawing one of them is 2 × (1/2)^40,
        ' which is negligible.
        For round As Integer = 1 To 40
            drawn.Add(Answer(Function(w) ""))
        Next
        Assert.Equal(2, drawn.Count)
    End Sub

    <Fact>
    Public Sub LookUpLetsThroughOneNavigationAskedForByTheMainWindow()
        Forms.Form1.Show()
        ' Selecting the item sets ListBox1.Text, which Button2 appends to the lookup URL.
        Forms.Form1.ListBox1.SelectedItem = "friend"
        Forms.Form1.Button2.PerformClick()
        Assert.Equal("frm1", Forms.LookUp.l1.Text)
        Dim navigating As MethodInfo = Forms.LookUp.GetType().GetMethod("lUp_Navigating", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim page As New Uri("https://en.wiktionary.org/wiki/friend")
        ' The handler is non-public, so it is invoked by reflection with hand-made event
        ' arguments. While the flag is "frm1", this navigation shows LookUp and clears the flag.
        navigating.Invoke(Forms.LookUp, {Forms.LookUp.lUp, New WebBrowserNavigatingEventArgs(page, "")})
        Assert.True(Forms.LookUp.Visible)
        Assert.Equal("", Forms.LookUp.l1.Text)

        Forms.LookUp.Hide()
        ' With the flag already cleared, a later navigation leaves LookUp hidden.
        navigating.Invoke(Forms.LookUp, {Forms.LookUp.lUp, New WebBrowserNavigatingEventArgs(New Uri(page, "/wiki/amigo"), "")})
        Assert.False(Forms.LookUp.Visible)
        Assert.Equal("", Forms.LookUp.l1.Text)
    End Sub
End Class
