Public Class frmNameGeneratorTests

    ''' <summary>
    ''' Starts the program as its Sub Main does, runs the check once the main window is up,
    ''' then closes the window so that Run returns.
    ''' </summary>
    Private Shared Sub RunProgram(check As Action(Of frmNameGenerator))
        Dim app As New Global.NameGenerator.My.MyApplication
        Dim form As frmNameGenerator = Nothing
        Dim failure As Exception = Nothing
        Dim onIdle As EventHandler = Nothing
        onIdle = Sub()
                     RemoveHandler Application.Idle, onIdle
                     form = app.ApplicationContext.MainForm
                     Try
                         check(form)
                     Catch ex As Exception
                         failure = ex
                     End Try
                     If Not form.IsDisposed Then form.Close()
                 End Sub
        AddHandler Application.Idle, onIdle
        app.Run(New String() {})
        If failure IsNot Nothing Then Throw failure
    End Sub

    <Fact>
    Public Sub StartOpensTheMainWindow()
        RunProgram(Sub(form)
                       Assert.True(form.Visible)
                       Assert.Equal("NameGenerator v1.0.0", form.Text)
                       Assert.StartsWith("Copyright", form.lblProgramInfo.Text)
                       Assert.Equal(16, form.cboNameList.Items.Count)
                       Assert.Equal("American names", form.cboNameList.SelectedItem)
                       Assert.False(form.lblQuantity.Visible)
                       Assert.False(form.txtQuantity.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SwitchingTabsShowsAndHidesTheQuantity()
        RunProgram(Sub(form)
                       form.tcNames.SelectedTab = form.tpListOfNames
                       Assert.True(form.lblQuantity.Visible)
                       Assert.True(form.txtQuantity.Visible)
                       Assert.Equal("10", form.txtQuantity.Text)
                       form.tcNames.SelectedTab = form.tpOneName
                       Assert.False(form.lblQuantity.Visible)
                       Assert.False(form.txtQuantity.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowAndEndsTheProgram()
        ' Reading My.Settings hooks its save on shutdown, which must not fail either.
        Assert.NotNull(Global.NameGenerator.My.Settings)
        RunProgram(Sub(form)
                       form.btnClose.PerformClick()
                       Assert.True(form.IsDisposed)
                   End Sub)
    End Sub

End Class
