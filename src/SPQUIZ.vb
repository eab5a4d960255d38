' Runs a spoken spelling quiz over the words in Form1's list, with a score that moves by one per
' answer. Button1 picks a random word and speaks it, Button3 repeats it, and Button2 checks the
' typed answer against that word. Button2 therefore depends on Button1 having set tWord first.
Imports SpeechLib

Public Class SPQUIZ
    Dim correct As New Hashtable
    Dim wrong As New Hashtable
    Dim points As Integer
    Dim tWord As String
    Dim voice As SpVoice = New SpVoice
    Dim exword As SpVoice = New SpVoice

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Button3.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = True
        Dim rm As Random = New System.Random
        ' The upper bound of Next is exclusive, so any index from 0 to Count-1 can be picked.
        Form1.ListBox1.SelectedIndex = rm.Next(0, Form1.ListBox1.Items.Count)
        tWord = Form1.ListBox1.SelectedItem.ToString()
        voice.Speak(tWord)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The running score is read back from the label on every check, so the label holds the
        ' score between answers.
        points = score.Text
        Dim wrandom As Random = New System.Random
        ' Case is ignored, so "Cat" matches "cat".
        If (TextBox1.Text.ToLower = tWord.ToLower) Then
            Button1.Enabled = True
            points += 1
            ' With six messages, Next(1, 7) yields keys 1 to 6, which always hit an entry.
            stat.Text = correct(wrandom.Next(1, correct.Count + 1))
            score.Text = points
            Button2.Enabled = False
        Else
            Button1.Enabled = True
            points -= 1
            stat.Text = wrong(wrandom.Next(1, wrong.Count + 1))
            score.Text = points
            rightword.Text = tWord
            Button2.Enabled = False

        End If
    End Sub

    Private Sub SPQUIZ_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.ListBox1.SelectedIndex = 0
        Form1.Show()
        If points > 0 Then
            MsgBox("Good")
        Else
            MsgBox("Learn More Spellings from the list")
        End If
        

    End Sub

    Private Sub SPQUIZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button3.Enabled = False
        Button2.Enabled = False
      
        ' Keys must start at 1 and stay consecutive for the random lookups in Button2_Click.
        correct.Add(1, "Way To Go")
        correct.Add(2, "Excellent")
        correct.Add(3, "You Rock")
        correct.Add(4, "You are a spelling wizard")
        correct.Add(5, "Thats Right")
        correct.Add(6, "Correct")

        wrong.Add(1, "Oops")
        wrong.Add(2, "Spelling is easy")
        wrong.Add(3, "X")
        wrong.Add(4, "Better Luck Next Time")
        wrong.Add(5, "Learn Spellings")
        wrong.Add(6, "Wrong")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        voice.Speak(tWord)
    End Sub
End Class
