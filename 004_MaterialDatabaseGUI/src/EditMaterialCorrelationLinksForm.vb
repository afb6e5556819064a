Imports MaterialDatabaseAccess
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DatabaseUtilityCode
Imports MaterialDatabaseGUI.GUIUtilitesCode

''' <summary>
''' Editor for the material links of one correlation; grid edits stay local until Apply replaces the
''' link array.
''' </summary>
Public Class EditMaterialCorrelationLinksForm
    Public Property ParentCorrInfoForm As _
        EditCorrelationInfoForm

    ''' <summary>
    ''' Taken from the parent once in the constructor; a later change to the parent's correlation is
    ''' not seen here.
    ''' </summary>
    Public Property Correlation() As _
        PropertyDatabaseCorrelation

    ' PURPOSE: To initialize this form.
    Public Sub New(ByRef Parent As EditCorrelationInfoForm)
        ' This call is required by the designer
        InitializeComponent()

        ' Store the parent form in the member variable.
        ParentCorrInfoForm = Parent

        ' Store the relevant correlation object for later use.
        Correlation = ParentCorrInfoForm.Correlation
    End Sub

    ''' <summary>
    ''' Filled on Shown because Correlation is only set once the constructor has run.
    ''' </summary>
    Public Sub Me_IsShown(sender As Object, e As EventArgs) _
        Handles Me.Shown

        ' Fill the correlation info.
        FillCorrelationInfo(Correlation)

        ' Add the correlation to the chart.
        AddPointsToChart(Correlation)

        ' Fill the material link grid view.
        FillMaterialCorrelationLinkGridView()

        ' Set the form name.
        Text = sGetFormName()
    End Sub

    ' PURPOSE: To fill the correlation info textbox.
    Public Sub FillCorrelationInfo(
        ByVal Corr As _
        PropertyDatabaseCorrelation)
        CorrelationInfoTextBox.Text =
            StringUtilities.sGetCorrelationInfo(Corr)
    End Sub

    ' PURPOSE: To make the correlation graph.
    Private Sub AddPointsToChart(
        ByVal Corr _
        As  PropertyDatabaseCorrelation)
        GUIUtilites.AddPointsToSplineChart(
            CorrGraphChart,
            Corr)
    End Sub

    ' PURPOSE: Return the proper form name.
    Private Function sGetFormName() As String
        Return "Edit Material Links for " &
               Correlation.DependentVariable.Name &
               " Correlation"
    End Function

    ' PURPOSE: To fill the material link grid view.
    Public Sub FillMaterialCorrelationLinkGridView()

        ' Get all links related to this correlation.
        Dim RelatedLinks =
            (From Link In
             Correlation.Parent.MaterialCorrelationLink
             Where Link.CorrelationID = Correlation.ID
             Select Link).ToList()

        ' Get all materials related to this correlation.
        Dim RelatedMaterials =
            (From Link In
             RelatedLinks, MatInfo In
             Correlation.Parent.MaterialInfo
             Where Link.MaterialID = MatInfo.ID
             Order By MatInfo.ID).Select _
                (Function(c) c.MatInfo)

        ' Clear all of the rows from the corr link view.
        MaterialInfoGridView.Rows.Clear()


        ' The join gives one row per matching link, so a material linked twice shows twice and is
        ' linked twice on Apply.
        For Each material In _
            RelatedMaterials.ToList()

            Dim RowIndex As Integer =
                        MaterialInfoGridView.Rows.Add
            ' Record the ID of the current material as the tag in the grid view.
            With MaterialInfoGridView
                .Rows(RowIndex).Tag =
                       material.ID


                .Item(
                    DesignationIDColumn.Index,
                    RowIndex).Value =
                       material.ID

                .Item(
                    NamesColumn.Index,
                    RowIndex).Value =
                       StringUtilities.sGetAlternateNameString(material)

                .Item(
                    CodeColumn.Index,
                    RowIndex).Value =
                       material.Code

                .Item(
                    NomCompColumn.Index,
                    RowIndex).Value =
                       material.NominalComposition
                .Item(
                    FormColumn.Index,
                    RowIndex).Value =
                       material.Form
                .Item(
                    ClassColumn.Index,
                    RowIndex).Value =
                       material.Class
                .Item(
                    GradeColumn.Index,
                    RowIndex).Value =
                       material.Grade
                .Item(
                    TypeColumn.Index,
                    RowIndex).Value =
                       material.Type
                .Item(
                    TemperColumn.Index,
                    RowIndex).Value =
                       material.Temper
            End With
        Next


    End Sub

    ' PURPOSE: to open a select material form.
    Private Sub AddNewMaterialLinkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddNewMaterialLinkButton.Click

        Dim SelectMaterialForm As _
            New SelectMaterialToLinkToCorrelationForm(Me)

        ' The select form is not modal, so this form stays usable; nothing it adds is saved until
        ' Apply.
        SelectMaterialForm.Show()
    End Sub

    Private Sub ApplyModificationsButton_Click(sender As Object, e As EventArgs) Handles ApplyModificationsButton.Click

        ' Apply the material correlation link
        ' modifications.
        LinkMaterialsToCorrelation()

        ' Now the correlation is linked to a given number of materials.
        Dim CorrelationMatRelationCount As  _
            Integer = _
            DatabaseUtilityCode.IntegerUtilities.iGetNumberOfMaterialsLinkedToCorrelation(Correlation)

        ' The count is read after the new array is stored, so the parent label shows the applied
        ' links.
        Me.ParentCorrInfoForm.NumberOfLinkedMaterialsLabel.Text =
            "This correlation is linked to " &
            CStr(CorrelationMatRelationCount) &
            " materials."
    End Sub

    ' PURPOSE: To link all of the materials in the grid view to this correlation.
    Private Sub LinkMaterialsToCorrelation()

        ' First, remove all links related to this correlation.
        Dim UnrelatedLinks As _
            IEnumerable(Of _
            PropertyDatabaseMaterialCorrelationLink) =
                (From Link In
                 Correlation.Parent.MaterialCorrelationLink.ToList()
                 Where Link.CorrelationID <> Correlation.ID)

        ' Links of other correlations are kept in their existing order; every old link of this
        ' correlation is dropped here, so a row deleted from the grid loses its link on Apply.
        Dim NewMaterialCorrelationLinks As _
            List(Of PropertyDatabaseMaterialCorrelationLink) = _
            (From Link In UnrelatedLinks Select Link).Distinct().ToList()

        ' Then, add new links for each material in the grid.
        Dim EditMaterialCorrelationLinks As _
            List(Of PropertyDatabaseMaterialCorrelationLink) = _
            GetMaterialCorrelationLinkList()

        ' Grid links go after the kept ones; an empty grid leaves this correlation with no links
        ' at all.
        NewMaterialCorrelationLinks.AddRange(
            EditMaterialCorrelationLinks.ToArray)

        ' Now the link array is the proper size and full of the proper elements.
        Correlation.Parent.MaterialCorrelationLink =
            NewMaterialCorrelationLinks.ToArray
    End Sub

    ' PURPOSE: to read the material correlation link info from the grid.
    Private Function GetMaterialCorrelationLinkList() As  _
        List(Of  _
             PropertyDatabaseMaterialCorrelationLink)
        Dim NewList As _
            New List(Of  _
                PropertyDatabaseMaterialCorrelationLink)

        For Each Row As DataGridViewRow In MaterialInfoGridView.Rows
            ' The link is built from the ID column, not from the row Tag.
            Dim CurrentiDObject _
                    As Object = Row.Cells(
                        DesignationIDColumn.Index).Value

            ' Rows with a blank ID, such as the grid's empty new-row placeholder, yield no link.
            If CurrentiDObject Is Nothing _
                OrElse CurrentiDObject.ToString.Trim = "" Then

                ' Do nothing.
            Else

                ' A value CInt cannot convert throws here, before the link array is replaced, so a
                ' failed Apply changes nothing.
                Dim CurrentiD As Integer =
                        CInt(CurrentiDObject)

                ' Build a new link.
                Dim NewLink As  _
                    New PropertyDatabaseMaterialCorrelationLink

                NewLink.Parent = Correlation.Parent
                NewLink.MaterialID = CurrentiD

                NewLink.CorrelationID = Correlation.ID

                ' Add this link to the list.
                NewList.Add(NewLink)
            End If

        Next

        Return NewList
    End Function
End Class
