Imports System.Globalization
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

' Drives Form1 through its controls as a user would: text typed into TextBox1, the result read
' from Label1, clicks and mouse moves raised on the controls themselves.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Form As New Form1()

    Public Sub New()
        ' The program formats numbers in the current culture; the expected texts use a point.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Open.Dispose()
        Next
        Form.Dispose()
    End Sub

    Private Sub Raise(Control As Control, Method As String, e As EventArgs)
        GetType(Control).GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Control, New Object() {e})
    End Sub

    Private Function Vysledek(Text As String) As String
        Form.Controls("TextBox1").Text = Text
        Return Form.Controls("Label1").Text
    End Function

    <Fact>
    Public Sub CodeOfTwoOrThreeDigitsGivesItsValue()
        Assert.Equal("= 47pF", Vysledek("47"))
        Assert.Equal("= N/A", Vysledek("4"))
        Assert.Equal("= 2.2nF", Vysledek("222"))
        Assert.Equal("= N/A", Vysledek("4700"))
        Assert.Equal("= 470pF", Vysledek("471"))
        Assert.Equal("= N/A", Vysledek(""))
    End Sub

    <Fact>
    Public Sub LetterStandsForTheDecimalPoint()
        Assert.Equal("= 4.7nF", Vysledek("4n7"))
        Assert.Equal("= 4.7nF", Vysledek("4k7"))
        Assert.Equal("= 1.5pF", Vysledek("1.5"))
        Assert.Equal("= N/A", Vysledek("4n7n"))
    End Sub

    <Fact>
    Public Sub OtherCharactersAreDropped()
        Assert.Equal("= 47pF", Vysledek("4x7"))
        Assert.Equal("47", Form.Controls("TextBox1").Text)
    End Sub

    <Fact>
    Public Sub ClickOnResultSwitchesToFaradsAndBack()
        ' Before any text is typed the result stays "= N/A" both ways.
        Raise(Form.Controls("Label1"), "OnClick", EventArgs.Empty)
        Raise(Form.Controls("Label1"), "OnClick", EventArgs.Empty)
        Assert.Equal("= N/A", Form.Controls("Label1").Text)
        Vysledek("222")
        Raise(Form.Controls("Label1"), "OnClick", EventArgs.Empty)
        Assert.Equal("= 2.2E-09F", Form.Controls("Label1").Text)
        Raise(Form.Controls("Label1"), "OnClick", EventArgs.Empty)
        Assert.Equal("= 2.2nF", Form.Controls("Label1").Text)
    End Sub

    <Fact>
    Public Sub LabelTurnsBoldUnderTheMouseAndBackOverTheForm()
        Dim Pohyb As New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0)
        Raise(Form.Controls("Label2"), "OnMouseMove", Pohyb)
        Assert.True(Form.Controls("Label2").Font.Bold)
        Raise(Form, "OnMouseMove", Pohyb)
        Assert.False(Form.Controls("Label2").Font.Bold)
        ' Later moves reuse the same two fonts instead of making new ones.
        Dim Pismo As System.Drawing.Font = Form.Controls("Label2").Font
        Raise(Form.Controls("Label2"), "OnMouseMove", Pohyb)
        Raise(Form, "OnMouseMove", Pohyb)
        Assert.Same(Pismo, Form.Controls("Label2").Font)
    End Sub

    <Fact>
    Public Sub OProgramuOpensForm2()
        Raise(Form.Controls("Label3"), "OnClick", EventArgs.Empty)
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is Form2)
    End Sub

    <Fact>
    Public Sub NapovedaOpensForm3()
        Raise(Form.Controls("Label2"), "OnClick", EventArgs.Empty)
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is Form3)
    End Sub

    ' The third digit picks the prefix and the farad divisor; each digit is its own branch.
    <Fact>
    Public Sub EveryThirdDigitGivesItsPrefixAndFarads()
        Dim Kody(,) As String = {{"470", "= 47pF", "= 4.7E-11F"}, {"473", "= 47nF", "= 4.7E-08F"},
            {"474", "= 470nF", "= 4.7E-07F"}, {"225", "= 2.2μF", "= 2.2E-06F"},
            {"476", "= 47μF", "= 4.7E-05F"}, {"477", "= 470μF", "= 0.00047F"},
            {"228", "= 2.2mF", "= 0.0022F"}, {"479", "= 47mF", "= 0.047F"}, {"471", "= 470pF", "= 4.7E-10F"}}
        For i As Integer = 0 To Kody.GetLength(0) - 1
            Assert.Equal(Kody(i, 1), Vysledek(Kody(i, 0)))
            Raise(Form.Controls("Label1"), "OnClick", EventArgs.Empty)
            Assert.Equal(Kody(i, 2), Form.Controls("Label1").Text)
            Raise(Form.Controls("Label1"), "OnClick", EventArgs.Empty)
        Next
    End Sub

    ' Each letter maps to its prefix; with nothing after the letter no fraction is added.
    <Fact>
    Public Sub EveryLetterGivesItsPrefix()
        Dim Kody(,) As String = {{"4u7", "= 4.7μF"}, {"4M7", "= 4.7μF"}, {"4m7", "= 4.7mF"},
            {"4G7", "= 4.7mF"}, {"4p7", "= 4.7pF"}, {"4j7", "= 4.7pF"}, {"4J7", "= 4.7pF"},
            {"4,7", "= 4.7pF"}, {"47n", "= 47nF"}, {"n", "= N/A"}}
        For i As Integer = 0 To Kody.GetLength(0) - 1
            Assert.Equal(Kody(i, 1), Vysledek(Kody(i, 0)))
        Next
    End Sub
End Class
