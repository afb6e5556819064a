' Lets the user link a designation from the material's parent database to the material being
' edited, or create a new designation there and select it. The constructor takes the parent edit
' form and its material info, and the Shown handler fills the two filter lists and the designation
' list. Changing either filter's text re-queries the list. The chosen wrapper item is kept in the
' selection label's Tag, which the link button reads to build the link, refresh the parent's grid
' and close. The create button adds the designation, refills all three lists and then selects the
' new entry by matching its display text.
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DatabaseUtilityCode

Public Class AddMaterialDesignationLinkForm
    Public Property ParentMatInfoForm As EditMaterialInfoForm
    Public Property MatInfo As PropertyDatabaseMaterialInfo
    Public Sub New(ByRef Parent As EditMaterialInfoForm)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ParentMatInfoForm = Parent
        ' MatInfo.Parent is the database that every query reads from and that new designations and
        ' links are built against.
        MatInfo = ParentMatInfoForm.MaterialInfo
    End Sub
    Public Sub Me_IsShown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        FillTypeFilter()
        FillCountryFilter()
        ' Called with no arguments, so both filters are blank and every designation is listed.
        FillDesignationComboBox()
        Me.Text = sGetFormName()
        LinkDesignationButton.Text = "Link Selected Designation To " & sGetMatIDLabel() & sGetMatIDNames()
        SelectedDesignationLabel.Text = "<No Designation Currently Selected>"
    End Sub
    ''' <summary>
    ''' Fills the type filter drop down based on the existing designations
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillTypeFilter()
        ' Values are trimmed before Distinct, so entries that differ only by surrounding spaces
        ' appear once.
        Dim qTypes = (From Dsg In MatInfo.Parent.Designation
                      Order By Dsg.DesignationType.Trim
                      Select Dsg.DesignationType.Trim).Distinct

        DesignationTypeFilterComboBox.Items.Clear()
        DesignationTypeFilterComboBox.Items.AddRange(qTypes.ToArray)
    End Sub
    ''' <summary>
    ''' Fills the country filter dropdown based on the existing designations
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillCountryFilter()

        Dim qCountries = (From Dsg In MatInfo.Parent.Designation
                          Order By Dsg.Country.Trim
                          Select Dsg.Country.Trim).Distinct

        CountryFilterComboBox.Items.Clear()
        CountryFilterComboBox.Items.AddRange(qCountries.ToArray)
    End Sub
    Private Sub FillDesignationComboBox(Optional sCountryFilter As String = "", Optional sTypeFilter As String = "")

        ' A blank filter is replaced by the designation's own value, so that test compares a value
        ' with itself and passes. For example, a blank country and type "astm" keep every
        ' designation whose trimmed, lower-cased type is exactly "astm", from any country. The two
        ' Order By clauses sort by number and then by type, so the list is grouped by type.
        Dim qDsgList = (From Dsg In MatInfo.Parent.Designation
                        Where Dsg.Country.Trim.ToLower = sGetFilter(sCountryFilter.Trim.ToLower, Dsg.Country.Trim.ToLower) AndAlso
                              Dsg.DesignationType.Trim.ToLower = sGetFilter(sTypeFilter.Trim.ToLower, Dsg.DesignationType.Trim.ToLower)
                        Order By Dsg.Number.Trim
                        Order By Dsg.DesignationType.Trim
                        Select Dsg).Distinct


        ExistingDesigationComboBox.Items.Clear()
        For Each Dsg In qDsgList.ToList
            Dim NewItem = New DsgComboBoxItem(Dsg)
            ExistingDesigationComboBox.Items.Add(NewItem)
        Next
    End Sub
    ''' <summary>
    ''' Returns the default when the filter is empty or only whitespace; otherwise returns the
    ''' filter unchanged.
    ''' </summary>
    Private Function sGetFilter(sFilter As String, sDefault As String)
        If sFilter.Trim = "" Then
            Return sDefault
        Else
            Return sFilter
        End If
    End Function
    ''' <summary>
    ''' Wraps a designation so the combo box shows readable text while the item still carries the
    ''' designation object.
    ''' </summary>
    Private Class DsgComboBoxItem
        Public Property Designation As PropertyDatabaseDesignation
        Public Sub New(Designation As PropertyDatabaseDesignation)
            Me.Designation = Designation
        End Sub
        Public Overrides Function ToString() As String
            ' For example, type "ASTM", number "A36" and compositions {"Fe", "C"} give "ASTM A36
            ' Fe, C".
            Return Designation.DesignationType & " " & Designation.Number & " " & sGetNomCompString(Designation.NominalComposition)
        End Function
        Private Function sGetNomCompString(NominalComps As String()) As String
            If IsNothing(NominalComps) Then
                Return ""
            Else
                Dim sNames As String = ""
                ' Leading entries containing "unspec." in any case are skipped until a real name
                ' is found, and later entries are always appended. So {"Unspec. Nom. Comp."} gives
                ' "", which hides the placeholder added when a designation is created.
                For Each Name As String In NominalComps
                    If sNames = "" Then
                        If Not Name.ToLower.Contains("unspec.") Then sNames = Name
                    Else
                        sNames = sNames & ", " & Name
                    End If
                Next

                Return sNames
            End If
        End Function
    End Class

    ''' <summary>
    ''' Handles TextChanged for both filter boxes and always passes both current texts, so the two
    ''' filters combine.
    ''' </summary>
    Private Sub CountryFilterComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DesignationTypeFilterComboBox.TextChanged, CountryFilterComboBox.TextChanged
        FillDesignationComboBox(CountryFilterComboBox.Text, DesignationTypeFilterComboBox.Text)
    End Sub

    Private Sub ExistingDesigationComboBox_TextChanged(sender As Object, e As EventArgs) Handles ExistingDesigationComboBox.TextChanged
        ' SelectedItem is Nothing when the typed text does not match a list entry, which resets
        ' the label.
        SelectedDesignationLabel.Tag = ExistingDesigationComboBox.SelectedItem
        If SelectedDesignationLabel.Tag Is Nothing Then
            SelectedDesignationLabel.Text = "<No Designation Currently Selected>"
        Else
            SelectedDesignationLabel.Text = SelectedDesignationLabel.Tag.ToString
        End If
    End Sub
    Private Function sGetFormName() As String
        Return "Add Designation for " & sGetMatIDLabel() & sGetMatIDNames()
    End Function
    Private Function sGetMatIDLabel() As String
        Return "Material ID " & MatInfo.ID
    End Function
    Private Function sGetMatIDNames() As String
        Dim sNames As String = " ("
        ' Builds " (A, B)" from the material names, or " ()" when there are none.
        For i = 0 To MatInfo.Names.Count - 1
            If i = 0 Then
                sNames = sNames & MatInfo.Names(i)
            Else
                sNames = sNames & ", " & MatInfo.Names(i)
            End If
        Next
        sNames = sNames & ")"

        Return sNames
    End Function
    Private Sub LinkDesignationButton_Click(sender As Object, e As EventArgs) Handles LinkDesignationButton.Click
        If Not IsNothing(SelectedDesignationLabel.Tag) Then
            ' Tag is an Object, so the .Designation access is late-bound and relies on Tag holding
            ' a DsgComboBoxItem.
            Dim Dsg As PropertyDatabaseDesignation = SelectedDesignationLabel.Tag.Designation
            Dim NewLink As New PropertyDatabaseMaterialDesignationLink(Dsg.Parent, MatInfo.ID, Dsg.ID)
            ' The parent's grid is refreshed only while that form is showing.
            If ParentMatInfoForm.Visible = True Then
                ParentMatInfoForm.FillDesignationGridView()
            End If
            Me.Close()
        End If
    End Sub

    Private Sub CreateNewDesignationButton_Click(sender As Object, e As EventArgs) Handles CreateNewDesignationButton.Click
        Dim sCountry As String = NewCountryTextBox.Text
        Dim sDsgType As String = NewDesignationTypeTextBox.Text
        Dim sDsgNumber As String = NewDesignationNumberTextBox.Text
        Dim sNomCompsFromGrid As List(Of String) = sGetNomCompsFromGrid()

        ' A designation needs both a type and a number; without them the click does nothing.
        If Not (sDsgNumber.Trim = "" Or sDsgType.Trim = "") Then
            ' A blank country becomes the text in parentheses in the current culture's display
            ' name, e.g. "English (United States)" gives "United States".
            If sCountry.Trim = "" Then sCountry = Application.CurrentCulture.DisplayName.Split({"(", ")"}, StringSplitOptions.RemoveEmptyEntries)(1)
            If sNomCompsFromGrid.Count = 0 Then sNomCompsFromGrid.Add("Unspec. Nom. Comp.")
            Dim NewDesignation As PropertyDatabaseDesignation = DatabaseUtilites.AddDesignation(MatInfo.Parent, sCountry, sDsgType, sDsgNumber, sNomCompsFromGrid.ToArray, False)

            ' Refilling the lists makes the new designation show up; the list itself is unfiltered
            ' even if the filter boxes still hold text.
            FillCountryFilter()
            FillTypeFilter()
            FillDesignationComboBox()

            Dim NewDsgItem As New DsgComboBoxItem(NewDesignation)
            ' The lists hold new wrapper objects, so the new entry is found by display text, and
            ' the first match is selected.
            Dim qNewDsgItems = From DsgItm As DsgComboBoxItem In ExistingDesigationComboBox.Items.Cast(Of Object)
                 Where DsgItm.ToString = NewDsgItem.ToString
                 Select DsgItm

            ExistingDesigationComboBox.SelectedItem = qNewDsgItems.ToList(0)
            ExistingDesigationComboBox.Text = qNewDsgItems.ToList(0).ToString
        End If
    End Sub
    Private Function sGetNomCompsFromGrid() As List(Of String)
        Dim sNomComps As New List(Of String)
        ' Rows with empty cells, including the grid's blank entry row, are skipped, and names are
        ' trimmed.
        For Each Row As DataGridViewRow In NomCompGridView.Rows
            Dim sName = Row.Cells(NamesColumn.Index).Value
            If Not sName Is Nothing Then
                If sName.ToString.Trim <> "" Then sNomComps.Add(Row.Cells(NamesColumn.Index).Value.ToString.Trim)
            End If
        Next

        Return sNomComps
    End Function
End Class
