''' <summary>
''' Generates random personal names from name lists stored as XML strings in the application
''' resources, with the nationality chosen in a combo box. Load fills that combo with the display
''' constants and selects the first entry. The Generate click calls XML_ReadNodeValue for a first
''' name, an optional middle name of the same gender and a last name. It writes them either into
''' separate boxes plus a combined full name, or as one line per name into a list box.
''' XML_ReadNodeValue picks the resource by comparing the selected combo text with those same
''' constants, so the texts added in Load and the Select Case keys must stay identical.
''' </summary>
Public Class frmNameGenerator

    Dim strSettingsFile As Object = My.Application.Info.DirectoryPath & "\British.names.xml"
    ''' <summary>
    ''' Child element names passed to XML_ReadNodeValue; the text inside each element holds the
    ''' names, one per line.
    ''' </summary>
    Dim strMaleFirstNameXML As String = "MALE_FIRST_NAME"
    Dim strFemaleFirstNameXML As String = "FEMALE_FIRST_NAME"
    Dim strLastNameXML As String = "LAST_NAME"

    ''' <summary>
    ''' Each display text serves both as a combo item and as a Select Case key, so renaming one here
    ''' changes both places together.
    ''' </summary>
    Const strNamesAmerican As String = "American names"
    Const strNamesBritish As String = "British names"
    Const strNamesDutch As String = "Dutch names"
    Const strNamesFrench As String = "French names"
    Const strNamesGerman As String = "German names"
    Const strNamesIrish As String = "Irish names"
    Const strNamesIsraeli As String = "Israeli names"
    Const strNamesItalian As String = "Italian names"
    Const strNamesJapanese As String = "Japanese names"
    Const strNamesLebanese As String = "Lebanese names"
    Const strNamesNorwegian As String = "Norwegian names"
    Const strNamesPolish As String = "Polish names"
    Const strNamesScottish As String = "Scottish names"
    Const strNamesSpanish As String = "Spanish names"
    Const strNamesUSA As String = "USA 20th and 21st century"
    Const strNamesWelsh As String = "Welsh names"

    Private Sub frmNameGenerator_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Title shows only major, minor and build, for example "Names v1.2.3".
        Me.Text = My.Application.Info.ProductName & " v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        lblProgramInfo.Text = My.Application.Info.Copyright

        lblQuantity.Visible = False
        ' The integer 10 becomes the text "10", the default count for the list tab; the box stays
        ' hidden until the tab handler shows it.
        txtQuantity.Text = 10
        txtQuantity.Visible = False

        ' Items keep this order, so index 0 below selects the American list.
        With cboNameList.Items
            .Add(strNamesAmerican)
            .Add(strNamesBritish)
            .Add(strNamesDutch)
            .Add(strNamesFrench)
            .Add(strNamesGerman)
            .Add(strNamesIrish)
            .Add(strNamesIsraeli)
            .Add(strNamesItalian)
            .Add(strNamesJapanese)
            .Add(strNamesLebanese)
            .Add(strNamesNorwegian)
            .Add(strNamesPolish)
            .Add(strNamesScottish)
            .Add(strNamesSpanish)
            .Add(strNamesUSA)
            .Add(strNamesWelsh)
        End With

        'Set the default selection
        cboNameList.SelectedIndex = 0

    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click

        ' Holds the middle name plus a trailing space, so a missing middle name leaves no double
        ' space.
        Dim strMiddleName As String
        Dim intLoopCounter As Integer

        'Clear all boxes
        txtFirstName.Text = ""
        txtMiddleName.Text = ""
        txtLastName.Text = ""
        txtFullName.Text = ""
        txtListOfNames.Text = ""

        'One name tab?
        If tcNames.SelectedTab Is tpOneName Then
            'Only one name
            'Generate a male name?
            If rbMale.Checked = True Then
                ' A failed lookup returns Nothing, which leaves the box empty rather than raising
                ' an error here.
                txtFirstName.Text = XML_ReadNodeValue(strMaleFirstNameXML)
                'Middle name, same gender
                If chkMiddleName.Checked = True Then
                    txtMiddleName.Text = XML_ReadNodeValue(strMaleFirstNameXML)
                End If
            Else
                txtFirstName.Text = XML_ReadNodeValue(strFemaleFirstNameXML)
                'Middle name, same gender
                If chkMiddleName.Checked = True Then
                    txtMiddleName.Text = XML_ReadNodeValue(strFemaleFirstNameXML)
                End If
            End If

            'Change the last name
            txtLastName.Text = XML_ReadNodeValue(strLastNameXML)
            'Combine the names
            strMiddleName = txtMiddleName.Text
            ' With "Anna", "Mary" and "Smith" this gives "Anna Mary Smith"; with no middle name,
            ' "Anna Smith".
            If strMiddleName.Length > 0 Then
                strMiddleName = strMiddleName & " "
            End If
            txtFullName.Text = txtFirstName.Text & " " & strMiddleName & txtLastName.Text
        ElseIf tcNames.SelectedTab Is tpListOfNames Then
            ' Non-numeric text skips generation and leaves the list empty.
            If IsNumeric(txtQuantity.Text) = True Then

                ' CInt rounds fractional text, and zero or a negative count runs no iterations;
                ' each pass appends one line ending in vbCrLf.
                For intLoopCounter = 1 To CInt(txtQuantity.Text)

                    'Generate a male name?
                    If rbMale.Checked = True Then
                        'Change the first name
                        txtListOfNames.Text = txtListOfNames.Text & XML_ReadNodeValue(strMaleFirstNameXML)
                        'Add the middle name?
                        If chkMiddleName.Checked = True Then
                            ' The middle name joins the first name with a single space before the
                            ' last name is added.
                            txtListOfNames.Text = txtListOfNames.Text & " " & XML_ReadNodeValue(strMaleFirstNameXML)
                        End If
                        'Generate a female name? 
                    Else
                        'Change the first name
                        txtListOfNames.Text = txtListOfNames.Text & XML_ReadNodeValue(strFemaleFirstNameXML)
                        'Add the middle name?
                        If chkMiddleName.Checked = True Then
                            ' Same layout as the male branch, drawing from the female list.
                            txtListOfNames.Text = txtListOfNames.Text & " " & XML_ReadNodeValue(strFemaleFirstNameXML)
                        End If
                    End If
                    'Change the last name
                    txtListOfNames.Text = txtListOfNames.Text & " " & XML_ReadNodeValue(strLastNameXML) & vbCrLf

                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Parses the resource for the selected nationality, takes the text of the named child element,
    ''' splits it into lines and returns one at random. Any exception, such as a missing element
    ''' whose Nothing value makes Split fail, is caught and returns Nothing to the caller.
    ''' </summary>
    Public Function XML_ReadNodeValue(XMLChildElement As String) As String

        Try

            Dim strTempNames As String
            Dim NamesArray As Array
            ' Only line feeds split entries, so a blank line yields an empty entry that can be
            ' picked like any name.
            Dim seperators() As Char = {vbLf}

            'Get the right xml data from the file
            Select Case cboNameList.SelectedItem
                ' Assigning the XElement to a String converts it to the element's text; a missing
                ' element gives Nothing.
                Case strNamesAmerican : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.American_names).Element(XMLChildElement)
                Case strNamesBritish : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.British_names).Element(XMLChildElement)
                Case strNamesDutch : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Dutch_names).Element(XMLChildElement)
                Case strNamesFrench : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.French_names).Element(XMLChildElement)
                Case strNamesGerman : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.German_names).Element(XMLChildElement)
                Case strNamesIrish : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Irish_names).Element(XMLChildElement)
                Case strNamesIsraeli : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Israeli_names).Element(XMLChildElement)
                Case strNamesItalian : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Italian_names).Element(XMLChildElement)
                Case strNamesJapanese : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Japanese_names).Element(XMLChildElement)
                Case strNamesLebanese : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Lebanese_names).Element(XMLChildElement)
                Case strNamesNorwegian : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Norwegian_names).Element(XMLChildElement)
                Case strNamesPolish : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Polish_names).Element(XMLChildElement)
                Case strNamesScottish : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Scottish_names).Element(XMLChildElement)
                Case strNamesSpanish : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Spanish_names).Element(XMLChildElement)
                Case strNamesUSA : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.USA_names).Element(XMLChildElement)
                Case strNamesWelsh : strTempNames = System.Xml.Linq.XElement.Parse(My.Resources.Welsh_names).Element(XMLChildElement)
                ' Reached when nothing is selected or the text matches no constant.
                Case Else : Return Nothing
            End Select

            'Put the names in an array, seperated by newline
            NamesArray = strTempNames.Split(seperators)

            If IsNothing(strTempNames) Then Return Nothing

            'Say what random number we are going to use
            Randomize()

            'Get a random value
            ' With five lines, 5 * Rnd() lies from 0 to under 5 and Int takes an index from 0 to 4,
            ' each as likely.
            Return NamesArray(Int(NamesArray.Length * Rnd()))

        Catch ex As Exception

            ' Callers receive Nothing on any failure, which shows as an empty text box.
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Shows the quantity label and box only while the list tab is active.
    ''' </summary>
    Private Sub tcNames_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tcNames.SelectedIndexChanged

        If tcNames.SelectedTab Is tpOneName Then
            lblQuantity.Visible = False
            txtQuantity.Visible = False
        ElseIf tcNames.SelectedTab Is tpListOfNames Then
            lblQuantity.Visible = True
            txtQuantity.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Closing this form ends the interaction; no state is saved.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
