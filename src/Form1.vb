''' <summary>
''' Counts presses of N, M and the period key on the form, shows the N and M counts in labels, and
''' on each period turns the counts into an age band shown in Label4. All state lives in the three
''' counter fields, which only grow until C zeroes them. The period press works out rates per 100 M
''' presses, derives a score z from the period rate, and checks z against a run of straight-line
''' limits in the N rate.
''' </summary>
Public Class Form1
    Dim butbase As String = "Button"
    Dim ReadAge As String
    Dim NEURON(3, 3) As Integer
    Dim NKEY As Integer = 0
    Dim MKEY As Integer = 0
    Dim STOPKEY As Integer = 0
    ''' <summary>
    ''' Kept between presses, but all three are worked out again from the counters on each period
    ''' press before they are read.
    ''' </summary>
    Dim x, y, z As Decimal

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Form1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Each letter is matched in both cases, so N and n count alike; the count has no upper
        ' limit.
        If e.KeyChar = "n" Or e.KeyChar = "N" Then
            System.Media.SystemSounds.Beep.Play()
            NKEY = NKEY + 1
            Label2.Text = NKEY
        End If

        If e.KeyChar = "m" Or e.KeyChar = "M" Then
            System.Media.SystemSounds.Asterisk.Play()
            MKEY = MKEY + 1
            Label3.Text = MKEY
        End If

        If e.KeyChar = "." Then
            System.Media.SystemSounds.Exclamation.Play()
            STOPKEY = STOPKEY + 1
            ' With no M since the last C there is no age to work out: the quotients are stored in
            ' Decimals, which can't hold a division by zero, so the label keeps what it shows.
            If MKEY = 0 Then
                Exit Sub
            End If
            ' Example: NKEY 140, MKEY 100, STOPKEY 5 gives x 140, y 5, z about 8.014, and the age
            ' " 13 years".
            x = (NKEY / MKEY) * 100
            y = (STOPKEY / MKEY) * 100
            ' STOPKEY was raised just above and MKEY is not zero here, so y is above zero and this
            ' division is defined; below 3.6 the quadratic replaces this curve.
            z = 27.97606 + ((-99.8106) / (y))
            If y < 3.6 Then
                z = 0.3375503 + ((-5.64683) * y) + (1.518573 * y * y)
            End If
            ' The checks run from the oldest band to the youngest, and each one that passes
            ' overwrites ReadAge. The last passing check therefore wins, and the default stays
            ' only if none passes.
            ReadAge = " 20 years or more"
            If z > ((x) * 2.815602 - 477.934) Then
                ReadAge = " 19 years"
            End If
            If z > ((x) * 1.777361 - 292.03) Then
                ReadAge = " 18 years"
            End If
            If z > ((x) * 1.295041 - 206.08) Then
                ReadAge = " 17 years"
            End If
            If z > ((x) * 0.988424 - 151.66) Then
                ReadAge = " 16 years"
            End If
            If z > ((x) * 0.959557 - 142.369) Then
                ReadAge = " 15 years"
            End If
            If z > ((x) * 0.884875 - 125.495) Then
                ReadAge = " 14 years"
            End If
            If z > ((x) * 0.601803 - 77.8704) Then
                ReadAge = " 13 years"
            End If
            If z > ((x) * 0.518522 - 62.3419) Then
                ReadAge = " 12 years"
            End If
            If z > ((x) * 0.415832 - 42.4695) Then
                ReadAge = " 11 years"
            End If
            If z > ((x) * 0.324829 - 27.1589) Then
                ReadAge = " 10 years"
            End If
            If z > ((x) * 0.296656 - 21.7353) Then
                ReadAge = " 9 years"
            End If
            If z > ((x) * 0.292 - 19.1416) Then
                ReadAge = " 8 years"
            End If
            If z > ((x) * 0.250916 - 11.8621) Then
                ReadAge = " 7 years"
            End If
            If z > ((x) * 0.240967 - 8.23686) Then
                ReadAge = " 6 years or less"
            End If
            Label4.Text = ReadAge
        End If

        If e.KeyChar = "c" Or e.KeyChar = "C" Then
            System.Media.SystemSounds.Exclamation.Play()
            ' All three counters go back to zero, and Label4 shows the cleared period count, 0,
            ' instead of an age.
            NKEY = 0
            MKEY = 0
            STOPKEY = 0
            Label2.Text = NKEY
            Label3.Text = MKEY
            Label4.Text = STOPKEY

        End If

    End Sub
End Class
