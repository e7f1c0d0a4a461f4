Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FormTests

    Friend Shared Function Start() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Codes(f As Form1) As String()
        Return {f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text, f.TextBox5.Text,
                f.TextBox6.Text, f.TextBox7.Text, f.TextBox8.Text, f.TextBox9.Text}
    End Function

    Friend Shared Sub DoubleClick(c As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub StartFillsListsAndShowsSecondCharacter()
        Using f = Start()
            Assert.True(f.Visible)
            Dim chars = IO.File.ReadAllLines("char.txt")
            Assert.Equal(chars, f.ListBox1.Items.Cast(Of String)())
            Assert.Equal(IO.File.ReadAllLines("command.txt"), f.ListBox2.Items.Cast(Of String)())
            Assert.Equal(chars(1).Substring(2).Split(","c), Codes(f))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingACharacterShowsItsCodes()
        Using f = Start()
            f.ListBox1.SelectedIndex = 0
            Assert.Equal(f.ListBox1.Items(0).ToString().Substring(2).Split(","c), Codes(f))
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickedCommandGoesToSendDataUpToItsTab()
        Using f = Start()
            f.ListBox2.SelectedIndex = 0
            DoubleClick(f.ListBox2)
            Assert.Equal("LCDWR 1,1-", f.Text2.Text)

            f.ListBox2.SelectedIndex = f.ListBox2.Items.Add("LCDDO no tab")
            DoubleClick(f.ListBox2)
            Assert.Equal("LCDWR 1,1-", f.Text2.Text)
        End Using
    End Sub

End Class
