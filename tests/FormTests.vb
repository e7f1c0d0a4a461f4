Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FormTests
    Implements IDisposable
    Private ReadOnly form As Form1 = Start()

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Friend Shared Function Start() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' The eight row codes of a char.txt line: two characters naming it, then the codes.
    Friend Shared Function CodesOf(line As Object) As String()
        Return line.ToString().Substring(2).Split(","c)
    End Function

    Private Function ShownCodes() As String()
        Return {form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text, form.TextBox5.Text,
                form.TextBox6.Text, form.TextBox7.Text, form.TextBox8.Text, form.TextBox9.Text}
    End Function

    Private Sub DoubleClick(c As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub StartFillsListsAndShowsSecondCharacter()
        Assert.True(form.Visible)
        Dim chars = IO.File.ReadAllLines("char.txt")
        Assert.Equal(chars, form.ListBox1.Items.Cast(Of String)())
        Assert.Equal(IO.File.ReadAllLines("command.txt"), form.ListBox2.Items.Cast(Of String)())
        Assert.Equal(CodesOf(chars(1)), ShownCodes())
    End Sub

    <Fact>
    Public Sub ChoosingACharacterShowsItsCodes()
        form.ListBox1.SelectedIndex = 0
        Assert.Equal(CodesOf(form.ListBox1.Items(0)), ShownCodes())
    End Sub

    <Fact>
    Public Sub DoubleClickedCommandGoesToSendDataUpToItsTab()
        form.ListBox2.SelectedIndex = 0
        DoubleClick(form.ListBox2)
        Assert.Equal("LCDWR 1,1-", form.Text2.Text)

        form.ListBox2.SelectedIndex = form.ListBox2.Items.Add("LCDDO no tab")
        DoubleClick(form.ListBox2)
        Assert.Equal("LCDWR 1,1-", form.Text2.Text)
    End Sub

End Class
