''' <summary>
''' Opens two print forms from the menu and checks their first state, Enter moving between boxes,
''' client lookup by number, the zoom menu and closing.
''' </summary>
Public Class CarePrint14Tests
    Inherits CalendarTest

    <Fact>
    Public Sub CarePrint09AndCarePrint14OpenFromTheMenuAndTheClientNumbersFollowTheNames()
        MenuButton("CarePrint09").PerformClick()
        Dim f9 As CarePrint09 = Opened(Of CarePrint09)()
        Assert.True(f9.Panel1.Visible AndAlso f9.Button101.Visible)
        Assert.False(f9.PrintPreviewControl1.Visible)

        MenuButton("CarePrint14").PerformClick()
        Dim f As CarePrint14 = Opened(Of CarePrint14)()
        ' Enter in a date box moves on to the next box.
        f.Mask101.Select()
        Enter(f.Mask101)
        Assert.Same(f.Mask102, f.ActiveControl)
        f.Number103.Value = 3
        Enter(f.Number103)
        ' Client number 3 followed by Enter is expected to fill in the name 鈴木.
        Assert.Equal("鈴木", f.ComboBox104.Text)
        f.ComboBox106.SelectedIndex = 0
        Assert.Equal(2D, f.Number105.Value)
        f.MenuItem6.PerformClick()
        Assert.True(f.MenuItem6.Checked AndAlso Not f.MenuItem1.Checked)
        Assert.Equal(0.5, f.PrintPreviewControl1.Zoom)
        f.Button1.PerformClick()
        ' Pump lets pending window messages run before Visible is read after Button1 is pressed.
        Pump()
        Assert.False(f.Visible)
    End Sub

End Class
