Imports System.Reflection
Imports System.Windows.Forms
Imports WindowsApplication1
Imports Xunit

Public Class Form1Tests

    ' The program's own start, up to the point where it would show its main form.
    Private Class StartedApplication
        Inherits WindowsApplication1.My.MyApplication

        Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    Private Shared Function Start() As Form1
        Dim form = New StartedApplication().CreateMainForm()
        Assert.IsType(Of Form1)(form)
        Return form
    End Function

    ' The example of Form1.vb: 140 syllables, 100 words and 5 sentences read at 13 years.
    Private Shared ReadOnly Example As String = New String("n"c, 140) & New String("m"c, 100) & "....."

    ' Raises KeyPress through Control.OnKeyPress, as Windows Forms does for a typed character.
    Private Shared Sub Type(form As Form1, keys As String)
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each key In keys
            onKeyPress.Invoke(form, {New KeyPressEventArgs(key)})
        Next
    End Sub

    <Fact>
    Public Sub StartCreatesForm1AsMainForm()
        Using form = Start()
            Assert.Equal("Fry Reading Age", form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NCountsSyllables()
        Using form = Start()
            Type(form, "nN")
            Assert.Equal("2", form.Label2.Text)
            Assert.Equal("0", form.Label3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MCountsWords()
        Using form = Start()
            Type(form, "mM")
            Assert.Equal("0", form.Label2.Text)
            Assert.Equal("2", form.Label3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PeriodShowsReadingAgeOfTheExample()
        Using form = Start()
            Type(form, Example)
            Assert.Equal(" 13 years", form.Label4.Text)
        End Using
    End Sub

    ' With no words there is no age to work out: "." must not divide by zero, and the age stays 0.
    <Fact>
    Public Sub PeriodBeforeAnyWordLeavesTheAge()
        Using form = Start()
            Type(form, ".")
            Assert.Equal("0", form.Label4.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CClearsAllCounters()
        Using form = Start()
            Type(form, "nm.c")
            Assert.Equal("0", form.Label2.Text)
            Assert.Equal("0", form.Label3.Text)
            Assert.Equal("0", form.Label4.Text)
        End Using
    End Sub

    ' 1 sentence in 50 words is 2 per 100 words, below 3.6: z is -4.88, which passes the 15-year
    ' line (-8.03 at 140 syllables per 100 words) but not the 14-year one (-1.61); the formula
    ' for 3.6 and above would give -21.93 and 17 years.
    <Fact>
    Public Sub FewSentencesTakeTheQuadraticScore()
        Using form = Start()
            Type(form, New String("n"c, 70) & New String("m"c, 50) & ".")
            Assert.Equal(" 15 years", form.Label4.Text)
        End Using
    End Sub

    ' Left over, the 5 syllables, 5 words or 1 sentence typed before C would give 14 or 12 years.
    <Fact>
    Public Sub PeriodAfterCScoresOnlyWhatFollows()
        Using form = Start()
            Type(form, "nnnnnmmmmm.C" & Example)
            Assert.Equal(" 13 years", form.Label4.Text)
        End Using
    End Sub
End Class
