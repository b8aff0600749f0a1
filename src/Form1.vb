''' <summary>
''' Turns a capacitor marking typed into TextBox1 into a capacitance shown in Label1, and makes the
''' labels Label2 to Label4 act as a hover-highlighted menu. Each text change first strips the box
''' down to digits, the letters m u n p j J k M G and the separators "," and ".". It then reads the
''' remaining text either as a plain two- or three-digit code or as a number split by one letter or
''' separator. Both readings leave their result in the shared fields VyslCislo and VyslKonc, which
''' Vypsanihodnoty then prints. Clicking Label1 flips VyslNapis and reprints the same value either
''' with its prefix or in whole farads.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Number part of the last result, read together with the prefix code in VyslKonc.
    ''' </summary>
    Dim VyslCislo As Single
    ''' <summary>
    ''' Prefix code of the last result; "E" marks input that could not be read, so Label1 shows "=
    ''' N/A" until a valid code is typed.
    ''' </summary>
    Dim VyslKonc As String = "E"
    ''' <summary>
    ''' False, the default, prints the value with its prefix; True prints it divided out to plain
    ''' farads.
    ''' </summary>
    Dim VyslNapis As Boolean
    ''' <summary>
    ''' The two weights of the labels Label2 to Label4, made once and reused on every mouse move.
    ''' </summary>
    Dim PismoTucne As New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Dim PismoNormalni As New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
#Region "Nápověda"
    Private Sub Label2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove
        Label2.Font = PismoTucne
    End Sub
#End Region
#Region "O programu"
    Private Sub Label3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove
        Label3.Font = PismoTucne
    End Sub
#End Region
#Region "Konec"
    Private Sub Label4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseMove
        Label4.Font = PismoTucne
    End Sub
#End Region
#Region "Zpět"
    ''' <summary>
    ''' Only fires while the pointer is over the form's own surface, so leaving any label resets all
    ''' three to the normal weight.
    ''' </summary>
    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Label2.Font = PismoNormalni
        Label3.Font = PismoNormalni
        Label4.Font = PismoNormalni
    End Sub
#End Region
#Region "TextBox"
    ''' <summary>
    ''' Keeps each character of Text that is on the allowed list, drops all others, and writes the
    ''' result back into TextBox1, so the caller has to reread the box afterwards. Delka must not
    ''' exceed the length of Text, or Chars throws.
    ''' </summary>
    Private Sub Validace(ByVal Text As String, ByVal Delka As Integer)
        Dim VyslText As String = ""
        Dim i As Integer
        For i = 0 To Delka - 1
            Select Case Text.Chars(i)
                Case "0"
                    VyslText = VyslText & "0"
                Case "1"
                    VyslText = VyslText & "1"
                Case "2"
                    VyslText = VyslText & "2"
                Case "3"
                    VyslText = VyslText & "3"
                Case "4"
                    VyslText = VyslText & "4"
                Case "5"
                    VyslText = VyslText & "5"
                Case "6"
                    VyslText = VyslText & "6"
                Case "7"
                    VyslText = VyslText & "7"
                Case "8"
                    VyslText = VyslText & "8"
                Case "9"
                    VyslText = VyslText & "9"
                Case "m"
                    VyslText = VyslText & "m"
                Case "u"
                    VyslText = VyslText & "u"
                Case "n"
                    VyslText = VyslText & "n"
                Case "p"
                    VyslText = VyslText & "p"
                Case "j"
                    VyslText = VyslText & "j"
                Case "J"
                    VyslText = VyslText & "J"
                Case "k"
                    VyslText = VyslText & "k"
                Case "M"
                    VyslText = VyslText & "M"
                Case "G"
                    VyslText = VyslText & "G"
                Case ","
                    VyslText = VyslText & ","
                Case "."
                    VyslText = VyslText & "."
            End Select
        Next
        ' The box now holds only the kept characters; for example "4,7 nF" becomes "4,7n".
        TextBox1.Text = VyslText
    End Sub
    ''' <summary>
    ''' Filters the box, counts the letters and separators left in it, and chooses the reading: none
    ''' found goes to Varianta0, one or more to Varianta1. Vypsanihodnoty runs last in both cases.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim Delka As Integer = TextBox1.TextLength
        Dim Text1 As String = TextBox1.Text
        Dim NaselPismeno As Boolean = False
        Dim PocetPismen As Integer = 0
        Dim Nasel1Znak As String = ""
        Dim Nasel1Pozice As Integer = 0
        Validace(Text1, Delka)
        ' Reread after filtering, because Validace has replaced the box text and its length may
        ' have shrunk.
        Text1 = TextBox1.Text
        Delka = Text1.Length
        Dim i As Integer
        For i = 0 To Delka - 1
            Select Case Text1.Chars(i)
                Case "m"
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    ' Nasel1Znak and Nasel1Pozice are overwritten on every hit, so they hold the
                    ' last letter found; Varianta1 only uses them when exactly one was counted.
                    Nasel1Znak = "m"
                    Nasel1Pozice = i
                Case "u"
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    Nasel1Znak = "u"
                    Nasel1Pozice = i
                Case "n"
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    Nasel1Znak = "n"
                    Nasel1Pozice = i
                Case "p"
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    Nasel1Znak = "p"
                    Nasel1Pozice = i
                Case "j"
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    Nasel1Znak = "j"
                    Nasel1Pozice = i
                Case "J"
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    Nasel1Znak = "J"
                    Nasel1Pozice = i
                Case "k"
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    Nasel1Znak = "k"
                    Nasel1Pozice = i
                Case "M"
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    Nasel1Znak = "M"
                    Nasel1Pozice = i
                Case "G"
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    Nasel1Znak = "G"
                    Nasel1Pozice = i
                Case ","
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    Nasel1Znak = ","
                    Nasel1Pozice = i
                Case "."
                    NaselPismeno = True
                    PocetPismen = PocetPismen + 1
                    Nasel1Znak = "."
                    Nasel1Pozice = i
            End Select
        Next
        If NaselPismeno = True Then
            Varianta1(Text1, Delka, PocetPismen, Nasel1Znak, Nasel1Pozice)
        Else
            Varianta0(Text1, Delka)
        End If
        Vypsanihodnoty()
    End Sub
    ''' <summary>
    ''' Reads a digits-only code. Lengths other than 2 or 3 give "E"; two digits are taken directly
    ''' as picofarads.
    ''' </summary>
    Private Sub Varianta0(ByVal Text As String, ByVal Delka As Integer)
        If Delka < 2 Or Delka > 3 Then
            VyslKonc = "E"
        End If
        If Delka = 2 Then
            Label1.Text = "= " & Text & "pF"
            VyslCislo = Val(Text)
            VyslKonc = "p"
        End If
        If Delka = 3 Then
            Dim VyslCislo2 As Single
            Dim VyslKonc2 As String = ""
            ' The first two digits are the significant figures and the third digit selects the
            ' multiplier.
            VyslCislo2 = Val(Text.Substring(0, 2))
            Select Case Text.Substring(2, 1)
                Case "0"
                    VyslKonc2 = "p"
                    VyslCislo = VyslCislo2
                    VyslKonc = "p"
                Case "1"
                    VyslKonc2 = "0p"
                    VyslCislo = VyslCislo2 * 10
                    VyslKonc = "p"
                Case "2"
                    VyslKonc2 = "n"
                    VyslCislo2 = VyslCislo2 / 10
                    VyslCislo = VyslCislo2 / 10
                    VyslKonc = "n"
                Case "3"
                    VyslKonc2 = "n"
                    VyslCislo = VyslCislo2
                    VyslKonc = "n"
                Case "4"
                    VyslKonc2 = "0n"
                    VyslCislo = VyslCislo2 * 10
                    VyslKonc = "n"
                Case "5"
                    VyslKonc2 = "μ"
                    VyslCislo2 = VyslCislo2 / 10
                    VyslCislo = VyslCislo2 / 10
                    VyslKonc = "μ"
                Case "6"
                    VyslKonc2 = "μ"
                    VyslCislo = VyslCislo2
                    VyslKonc = "μ"
                Case "7"
                    VyslKonc2 = "0μ"
                    VyslCislo = VyslCislo2 * 10
                    VyslKonc = "μ"
                Case "8"
                    VyslKonc2 = "m"
                    VyslCislo2 = VyslCislo2 / 10
                    VyslCislo = VyslCislo2 / 10
                    VyslKonc = "m"
                Case "9"
                    VyslKonc2 = "m"
                    VyslCislo = VyslCislo2
                    VyslKonc = "m"
            End Select
            ' These two lines overwrite what the cases above set into the shared fields, so the
            ' result comes from VyslCislo2 and VyslKonc2. For "471", 47 stays and the code becomes
            ' "0p", printed as "470pF". For "472", 47/10 gives 4.7 with "n", printed as "4.7nF".
            VyslCislo = VyslCislo2
            VyslKonc = VyslKonc2
        End If
    End Sub
    ''' <summary>
    ''' Reads a number with one letter or separator in it: the digits before it form the whole part
    ''' and the digits after it form the fraction. A text shorter than 2, or one with more than one
    ''' such character, gives "E".
    ''' </summary>
    Private Sub Varianta1(ByVal Text As String, ByVal Delka As Integer, ByVal PocetPismen As Integer, ByVal Oddelovac As String, ByVal PoziceOddelovace As Integer)
        Dim DelkaText As Integer
        Dim VyslCislo2 As Single
        Dim VyslKonc2 As String = ""
        If Delka < 2 Or PocetPismen > 1 Then
            VyslKonc = "E"
        End If
        If Delka > 1 And PocetPismen = 1 Then
            DelkaText = Text.Substring(PoziceOddelovace + 1).Length
            VyslCislo2 = Val(Text.Substring(0, PoziceOddelovace))
            ' The fraction is scaled by the number of digits after the separator. For "4n7",
            ' Val("4") gives 4, then 7/10^1 adds 0.7, so the result is 4.7.
            VyslCislo2 = VyslCislo2 + Val(Text.Substring(PoziceOddelovace + 1)) / (10 ^ DelkaText)
            ' The separator picks the prefix: "," "." "j" "J" and "p" give pico, and k, M and G
            ' map to the same codes as n, u and m. For example, "4k7" yields 4.7 with "n".
            Select Case Oddelovac
                Case ","
                    VyslKonc2 = "p"
                Case "."
                    VyslKonc2 = "p"
                Case "j"
                    VyslKonc2 = "p"
                Case "J"
                    VyslKonc2 = "p"
                Case "p"
                    VyslKonc2 = "p"
                Case "n"
                    VyslKonc2 = "n"
                Case "u"
                    VyslKonc2 = "μ"
                Case "m"
                    VyslKonc2 = "m"
                Case "k"
                    VyslKonc2 = "n"
                Case "M"
                    VyslKonc2 = "μ"
                Case "G"
                    VyslKonc2 = "m"
            End Select
            VyslCislo = VyslCislo2
            VyslKonc = VyslKonc2
        End If
    End Sub
#End Region
#Region "Výpis hodnot"
    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' Flips the display mode and reprints immediately, so the same value toggles between its
        ' prefixed and whole-farad forms.
        VyslNapis = Not VyslNapis
        Vypsanihodnoty()
    End Sub
    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click
        End
    End Sub
    ''' <summary>
    ''' Prints the shared result into Label1. In farad mode, the code's prefix chooses the divisor;
    ''' a code starting with "0" uses one tenth of that divisor, which is the same as appending the
    ''' zero. For example, "0p" with 47 gives 47/1e11 = 4.7E-10.
    ''' </summary>
    Private Sub Vypsanihodnoty()
        If VyslKonc = "E" Then
            Label1.Text = "= N/A"
        Else
            If VyslNapis = True Then
                Select Case VyslKonc
                    Case "m"
                        Label1.Text = "= " & (VyslCislo / 1000).ToString() & "F"
                    Case "0m"
                        Label1.Text = "= " & (VyslCislo / 100).ToString() & "F"
                    Case "μ"
                        Label1.Text = "= " & (VyslCislo / 1000000).ToString() & "F"
                    Case "0μ"
                        Label1.Text = "= " & (VyslCislo / 100000).ToString() & "F"
                    Case "n"
                        Label1.Text = "= " & (VyslCislo / 1000000000).ToString() & "F"
                    Case "0n"
                        Label1.Text = "= " & (VyslCislo / 100000000).ToString() & "F"
                    Case "p"
                        Label1.Text = "= " & (VyslCislo / 1000000000000).ToString() & "F"
                    Case "0p"
                        Label1.Text = "= " & (VyslCislo / 100000000000).ToString() & "F"
                End Select
            Else
                ' In prefix mode, the code is printed right after the number. This is how a "0p"
                ' code turns 47 into "470pF".
                Label1.Text = "= " & VyslCislo.ToString() & VyslKonc & "F"
            End If
        End If
    End Sub
#End Region
#Region "Menu"
    ''' <summary>
    ''' Shows the default instance of Form2 without blocking this form.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click
        Form2.Show()
    End Sub
    ''' <summary>
    ''' Shows the default instance of Form3 without blocking this form.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click
        Form3.Show()
    End Sub
#End Region
End Class
