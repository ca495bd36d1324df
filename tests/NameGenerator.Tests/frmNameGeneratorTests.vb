''' <summary>
''' Tests drive the NameGenerator program through its real startup path and check its main window's
''' controls. Each test hands a check to RunProgram, which runs it once on the main form after
''' startup and then closes that form so the application's Run call returns. An exception caught
''' during a check is thrown again after Run, so xUnit reports it against the test. Expected names
''' come straight from the program's XML string resources through NamesIn, so generated text is
''' compared with the lines of the same element. The tests rely on "American names" being selected
''' and a male first name being produced when the form opens.
''' </summary>
Public Class frmNameGeneratorTests

    ''' <summary>
    ''' Starts the program as its Sub Main does, runs the check once the main window is up,
    ''' then closes the window so that Run returns.
    ''' </summary>
    Private Shared Sub RunProgram(check As Action(Of frmNameGenerator))
        ' The project's own application object is used so that startup, the main form and shutdown
        ' behave as they do under Sub Main, not as with a bare form.
        Dim app As New Global.NameGenerator.My.MyApplication
        Dim form As frmNameGenerator = Nothing
        Dim failure As Exception = Nothing
        ' The handler is declared before it is assigned so the lambda can refer to itself when it
        ' removes itself.
        Dim onIdle As EventHandler = Nothing
        onIdle = Sub()
                     ' Idle fires every time the message queue empties, so the handler removes
                     ' itself first and the check runs only once.
                     RemoveHandler Application.Idle, onIdle
                     form = app.ApplicationContext.MainForm
                     Try
                         check(form)
                     Catch ex As Exception
                         ' The exception is stored rather than left to escape the event handler
                         ' inside the message loop, where it would not reach the test.
                         failure = ex
                     End Try
                     ' A check may already have closed the form, as the exit test does. Closing
                     ' the main form otherwise ends the message loop.
                     If Not form.IsDisposed Then form.Close()
                 End Sub
        AddHandler Application.Idle, onIdle
        app.Run(New String() {})
        ' This runs only after Run returns, on the test's own thread.
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>
    ''' The lines of one element of a names resource, such as ("American_names", "LAST_NAME").
    ''' </summary>
    Private Shared Function NamesIn(resource As String, element As String) As String()
        ' Each resource holds XML text. The element's value is split on line feeds only, so "A" &
        ' Lf & "B" gives {"A", "B"}. A leading or trailing line feed would add an empty entry.
        Return XElement.Parse(Global.NameGenerator.My.Resources.ResourceManager.GetString(resource)).Element(element).Value.Split(ControlChars.Lf)
    End Function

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
                       ' The quantity box starts at 10 when the list tab is first shown.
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
                       ' PerformClick runs the button's handler synchronously, so the form is
                       ' already disposed on the next line.
                       form.btnClose.PerformClick()
                       Assert.True(form.IsDisposed)
                   End Sub)
    End Sub

    <Fact>
    Public Sub OneNameJoinsNamesFromTheChosenLists()
        RunProgram(Sub(form)
                       form.btnGenerate.PerformClick()
                       Assert.Contains(form.txtFirstName.Text, NamesIn("American_names", "MALE_FIRST_NAME"))
                       ' The middle name is drawn from the same first-name list as the first name.
                       Assert.Contains(form.txtMiddleName.Text, NamesIn("American_names", "MALE_FIRST_NAME"))
                       Assert.Contains(form.txtLastName.Text, NamesIn("American_names", "LAST_NAME"))
                       Assert.Equal(form.txtFirstName.Text & " " & form.txtMiddleName.Text & " " & form.txtLastName.Text, form.txtFullName.Text)

                       form.rbFemale.Checked = True
                       form.chkMiddleName.Checked = False
                       form.btnGenerate.PerformClick()
                       Assert.Contains(form.txtFirstName.Text, NamesIn("American_names", "FEMALE_FIRST_NAME"))
                       ' With the middle name off, the full name has a single space between the
                       ' first and last names.
                       Assert.Equal("", form.txtMiddleName.Text)
                       Assert.Equal(form.txtFirstName.Text & " " & form.txtLastName.Text, form.txtFullName.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ListOfNamesHasOneLinePerQuantityAndNoneForText()
        RunProgram(Sub(form)
                       form.tcNames.SelectedTab = form.tpListOfNames
                       form.rbFemale.Checked = True
                       form.txtQuantity.Text = "3"
                       form.btnGenerate.PerformClick()
                       ' Empty entries are dropped so that a trailing line break does not count as
                       ' a fourth line.
                       Dim lines = form.txtListOfNames.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                       Assert.Equal(3, lines.Length)
                       For Each line In lines
                           Dim parts = line.Split(" "c)
                           ' There must be exactly three space-separated parts, so no name in
                           ' these lists may contain a space.
                           Assert.Equal(3, parts.Length)
                           Assert.Contains(parts(0), NamesIn("American_names", "FEMALE_FIRST_NAME"))
                           Assert.Contains(parts(1), NamesIn("American_names", "FEMALE_FIRST_NAME"))
                           Assert.Contains(parts(2), NamesIn("American_names", "LAST_NAME"))
                       Next

                       ' A quantity that is not a number produces an empty list and no error.
                       form.txtQuantity.Text = "ab"
                       form.btnGenerate.PerformClick()
                       Assert.Equal("", form.txtListOfNames.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub EachNationalityDrawsFromItsOwnResource()
        RunProgram(Sub(form)
                       For Each item As String In form.cboNameList.Items
                           ' Display text maps to a resource name, for example "American names" to
                           ' "American_names". One item does not follow that pattern and is mapped
                           ' by hand.
                           Dim resource = If(item = "USA 20th and 21st century", "USA_names", item.Replace(" names", "_names"))
                           ' Every line is a candidate name, so none may be blank or padded.
                           For Each element In {"MALE_FIRST_NAME", "FEMALE_FIRST_NAME", "LAST_NAME"}
                               Assert.All(NamesIn(resource, element), Sub(name) Assert.True(name <> "" AndAlso name = name.Trim(), resource & " " & element))
                           Next
                           ' Selecting the item loads its resource before generating. The first
                           ' name is checked against the male list, which is the gender selected
                           ' when the form opens.
                           form.cboNameList.SelectedItem = item
                           form.btnGenerate.PerformClick()
                           Assert.Contains(form.txtFirstName.Text, NamesIn(resource, "MALE_FIRST_NAME"))
                           Assert.Contains(form.txtLastName.Text, NamesIn(resource, "LAST_NAME"))
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub ReadNodeValueGivesALineOfTheElementOrNothing()
        RunProgram(Sub(form)
                       ' The node is read from the list that is currently loaded, which is the
                       ' American list at startup, and comes back as a single line.
                       Assert.Contains(form.XML_ReadNodeValue("LAST_NAME"), NamesIn("American_names", "LAST_NAME"))
                       ' An unknown element gives Nothing instead of throwing.
                       Assert.Null(form.XML_ReadNodeValue("NO_SUCH_ELEMENT"))
                   End Sub)
    End Sub

End Class
