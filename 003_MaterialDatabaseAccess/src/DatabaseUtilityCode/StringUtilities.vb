Imports CorrelationalForm = MaterialDatabaseAccess.XsdCode.CorrelationalForm
Imports System.IO
Imports System.Text
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.COMExtension

Namespace DatabaseUtilityCode

Public NotInheritable Class StringUtilities

    ''' <summary>
    ''' These labels are header text and also set column widths for designation rows.
    ''' </summary>
    Private Const sCntry As String = "Country"
    Private Const sDsgTyp As String = "Type"
    Private Const sNum As String = "Number/Code"
    Private Const sComp As String = "Nominal Compositions"


    Public Sub New()
        'Do nothing
    End Sub

    ''' <summary>
    ''' Matching is case-insensitive and anywhere in the text, so "Unspec." inside a longer value
    ''' also gives "". s must not be Nothing.
    ''' </summary>
    Public Shared Function sCheckForUnspec(s As String) As String
        'Replaces "unspec." with a blank

        If s.ToLower.Contains("unspec.") Or s.Trim = "" Then
            Return ""
        Else
            Return s.Trim
        End If

    End Function

    Public Shared Function sGetEVVOTIXMaterialDisplayName(Database As PropertyDatabase, MatInfo As PropertyDatabaseMaterialInfo) As String

        Dim sWorkingName As String = String.Empty
        Dim SecondName As New List(Of String)
        Dim firstName As String

        '****************************
        'Where the District Name is present, we want that group name in place of the Product Form Name "Tubes/Pipe" or other.
        'But where the District Name is not defined (ID>100), then we want to keep the Product Form Name.
        'We solve this in the Names below by replacing the {Product Form} Name string with <Product Form> if we already have a district name.

        Dim sFormat As String = "{EVVOTIX Name} {ASME} {Grade} {Class} <Product Form> {Temper} {UNS}"
        ' ID 101 itself takes the Else branch. Above 101, Product Form and Temper are in angle
        ' brackets; at or below 101, both are braced and UNS is left out.
        If MatInfo.ID > 101 Then
            'Then there is no district group name
            sFormat = "{EVVOTIX Name} {ASME} {Grade} {Class} <Product Form> <Temper> {UNS}"
        Else
            'Then there may not be strickly "EVVOTIX District", but 101 is the lower case bound of customs materials.
            sFormat = "{EVVOTIX Name} {ASME} {Grade} {Class} {Product Form} {Temper}"
        End If
        '****************************


        'We want the <Product Form> name to be the first entry.
        Dim NameBuilder As New MaterialNameBuilder(sFormat, False)


        SecondName = NameBuilder.sGetNameList(MatInfo, "")

        ' We should have at most one name, kill the rest.
        sFormat = "{EVVOTIX Name}{ASME}"
        NameBuilder.sMaterialNameFormat = sFormat
        ' Only element 0 is read, so sGetNameList must return at least one entry for this format.
        ' The same requirement holds for SecondName(0) below.
        firstName = NameBuilder.sGetNameList(MatInfo, "")(0)

        ' The full format already contains {EVVOTIX Name} and {ASME}. When that short name
        ' exists, only SecondName(0) is shown. When it is blank, the first stored name is used,
        ' minus words already in SecondName(0).
        If firstName.Trim() = "" Then
            'Sometimes our database has no EVVOTIX Name associated with a given Product Form
            'Make sure we at least print something.


            'NOTE for TR/TEMA, this routine returns the group name "n/a" and ASME name...
            'Need some other means of getting a useful user identifiy for the material...
            firstName = MatInfo.Names(0).Trim()
            'Filter out the common values between firstName and secondName[0]
            Dim ArrayOfWords As String() = firstName.Split(" "c)
            ' MatInfo.Names must have at least one entry when the short name is blank.
            Dim sSecondName As String = SecondName(0).Trim()
            For w As Integer = 0 To ArrayOfWords.Count - 1
                ' Contains is a substring test, not a word match. Any word of the fallback name
                ' found anywhere in the second name is blanked: "SA 516" against "SA-516 Gr 70"
                ' removes both words. Empty words from repeated spaces are always blanked too.
                If sSecondName.Contains(ArrayOfWords(w)) Then
                    ArrayOfWords(w) = ""
                End If
            Next
            ' Blanked words still take part in the Join, so interior gaps stay doubled ("A B C"
            ' with B removed gives "A  C"). Trim only cleans the ends.
            firstName = String.Join(" ", ArrayOfWords).Trim()

        Else
            firstName = ""
        End If

        'We want a space between the two name components.
        sWorkingName = firstName + " " + SecondName(0)
        ' Trim drops the joining space when firstName is empty.
        sWorkingName = sWorkingName.Trim()

        ' The result is never empty; callers always get the placeholder instead.
        If sWorkingName.Trim() = String.Empty Then
            sWorkingName = "<undefined display name>"
        End If

        Return sWorkingName

    End Function

    Public Shared Function sGetEVVOTIXMaterialName(Database As MaterialPropertyDatabase, MaterialID As Integer) As String
        Return sGetEVVOTIXMaterialName(CType(Database, PropertyDatabase), MaterialID)
    End Function
    Public Shared Function sGetEVVOTIXMaterialName(Database As PropertyDatabase, MaterialID As Integer) As String

        Dim MatInfo As PropertyDatabaseMaterialInfo = DatabaseUtilites.GetMatInfo(Database, MaterialID)
        Dim List As List(Of PropertyDatabaseDesignation) = DatabaseUtilites.GetDesignationList(Database, MatInfo)
        ' The designation type is matched after trimming and lowercasing, so "EVVOTIX "
        ' qualifies. Each match must have at least one NominalComposition. Distinct runs before
        ' Trim, and only the first value is returned.
        Dim dd = List.Where(Function(Dsg) Dsg.DesignationType.Trim.ToLower = "evvotix").Select(Function(Dsg) Dsg.NominalComposition(0)).Distinct
        If dd.ToList.Count = 0 Then
            Return ""
        End If
        Return dd.ToList(0).Trim

    End Function

    ''' <summary>
    ''' Forms not listed here, including tableinterpolation, give "". The report then shows "{}"
    ''' after the form name.
    ''' </summary>
    Public Shared Function sGetFunctionalFormEquation(FunctionalForm As CorrelationalForm) As String

        Dim Polynomial As String = "f(x) = a0 + a1*x + a2*x^2 + ... + an*x^n"
        Dim Exponential As String = "f(x) = a0 * exp(a1*x)"
        Dim Logarithmic As String = "f(x) = a0 + a1*ln(a2*x) + a3*[ln(a4*x)]^2 + ... + a2n-1*[ln(a2n*x)]^n"
        Dim Power As String = "f(x) = a0 * x^(a1)"
        Dim Hyperbolic As String = "f(x) = SquareRoot[a0 + (x-a1)^2/a2)] + a3"


        Dim sReturnFormula As String = ""
        Select Case FunctionalForm
            Case CorrelationalForm.polynomial
                sReturnFormula = Polynomial
            Case CorrelationalForm.exponential
                sReturnFormula = Exponential
            Case CorrelationalForm.logarithmic
                sReturnFormula = Logarithmic
            Case CorrelationalForm.power
                sReturnFormula = Power
            Case CorrelationalForm.hyperbolic
                sReturnFormula = Hyperbolic
            Case Else
                sReturnFormula = ""
        End Select


        Return sReturnFormula

    End Function

    Public Shared Function sGetCorrelationInfo(Corr As PropertyDatabaseCorrelation) As String

        'Get string containing correlation information...
        Dim sSource As String = ""
        Dim Annotations As String = ""
        ' A blank first note leaves Annotations empty, so the next note gets no leading separator.
        ' A blank note later in the list yields ", , ".
        For Each s In Corr.DataInfo.Note
            If Annotations = "" Then
                Annotations = s
            Else
                Annotations = Annotations + ", " + s
            End If
        Next
        sSource = GetConcatenatedSource(Corr)

        Dim sFunctionType As String = Corr.FunctionalForm.ToString
        ' Only the first independent variable is reported, so at least one must exist.
        Dim sIndependentVarName As String = Corr.IndependentVariables(0).Name
        Dim sLowVal As String = Corr.IndependentVariables(0).LowValue.ToString
        Dim sHighVal As String = Corr.IndependentVariables(0).HighValue.ToString
        Dim sCorrelationConstants As String = ""
        Dim sTableRecords As String = "(" + Corr.IndependentVariables(0).Name + ")    " + Corr.DependentVariable.Name
        Dim sMatInfoIndent As String = "                "
        Dim sFunctionInfo As String

        ' Build string to return.
        sFunctionInfo = "Correlation developed for " + Corr.DependentVariable.Name + " (" + Corr.DependentVariable.Units + ")"

        'Get Material Info strings...


        Dim List As New List(Of PropertyDatabaseMaterialInfo)
        ' Materials are found through the parent database's link table. Distinct only merges
        ' repeats that GetMatInfo returns as equal objects.
        List = (From MatInfoLink As PropertyDatabaseMaterialCorrelationLink
                In Corr.Parent.MaterialCorrelationLink
                Where MatInfoLink.CorrelationID = Corr.ID
                Select DatabaseUtilites.GetMatInfo(Corr.Parent, MatInfoLink.MaterialID)).Distinct.ToList
        Dim sMaterialInfoHeader As String = sGetMaterialInfoHeader()
        Dim dMatInfo As New Dictionary(Of PropertyDatabaseMaterialInfo, List(Of PropertyDatabaseDesignation))
        For Each MatInfo In List
            Dim DsgList As List(Of PropertyDatabaseDesignation) = DatabaseUtilites.GetDesignationList(Corr.Parent, MatInfo)
            ' Add throws on a repeated key. The Distinct above must hold for this to succeed.
            dMatInfo.Add(MatInfo, DsgList)
        Next
        ' The header starts with a blank line but ends without a line break, so one is added
        ' before the first row.
        Dim sMatInfo As String = sMaterialInfoHeader + vbCrLf
        For Each MatInfo In List
            Dim MatString As String = sGetMaterialInfo(MatInfo)
            sMatInfo = sMatInfo + MatString
        Next

        'Add table
        If Corr.FunctionalForm = CorrelationalForm.tableinterpolation Then

            Dim TableList As New List(Of PropertyDatabaseCorrelationPropertyTableTableRecords)
            TableList = Corr.PropertyTable.TableRecords.ToList
            'Put these into ascending order.
            Dim sortedList = TableList.Select(Function(Rec) Rec).OrderBy(Function(Rec) Rec.IndependentVariableValues(0)).ToList

            ' Rows are sorted by the first independent value, smallest first. Values are printed
            ' with the current culture.
            For Each Record In sortedList
                ' Every row after the label line is indented 16 spaces to sit under the "Table:"
                ' text.
                sTableRecords = sTableRecords + vbCrLf + sMatInfoIndent + "(" + Record.IndependentVariableValues(0).ToString + ")    " + CStr(Record.DependentVariableValue)

            Next
        Else
            ' Show traditional response.
            'Loop through correlation constants
            For Each Constant In Corr.Constants
                If sCorrelationConstants = "" Then
                    ' Subscript 2, value 0.5 and units "MPa" print as "(a2) 0.5 MPa". Constants
                    ' keep their stored order.
                    sCorrelationConstants = "(a" + Constant.SubscriptLabel.ToString + ") " + Constant.Value.ToString + " " + Constant.Units
                Else
                    sCorrelationConstants = sCorrelationConstants + vbCrLf + sMatInfoIndent + "(a" + Constant.SubscriptLabel.ToString + ") " + Constant.Value.ToString + " " + Constant.Units
                End If
            Next
        End If

        'Put together all of the data into a single string
        Dim sReturnString As String = ""
        sReturnString += sFunctionInfo
        sReturnString += vbCrLf + "Source: " + sSource
        sReturnString += vbCrLf + "Notes: " + Annotations
        sReturnString += vbCrLf + "This correlation applies to the following products: " + vbCrLf + sMatInfo
        sReturnString += vbCrLf + "Functional Form: " + sFunctionType + "  {" + sGetFunctionalFormEquation(Corr.FunctionalForm) + "}"
        sReturnString += vbCrLf + "Independent Variable: " + sIndependentVarName
        sReturnString += vbCrLf + "     Units: " + Corr.IndependentVariables(0).Units
        sReturnString += vbCrLf + "     Low Value: " + sLowVal
        sReturnString += vbCrLf + "     High Value: " + sHighVal

        ' Only one of the two blocks appears: a table for tableinterpolation, constants otherwise.
        If Corr.FunctionalForm = CorrelationalForm.tableinterpolation Then
            sReturnString += vbCrLf + "     Table: " + sTableRecords
        Else
            sReturnString += vbCrLf + "     Constants: " + sCorrelationConstants
        End If


        Return sReturnString

    End Function

    Public Shared Function sGetMaterialInfo(MatInfo As PropertyDatabaseMaterialInfo) As String

        '************************************************************************
        'Dimension the variables...
        '************************************************************************

        Dim sReturnstring As String = ""                'Final return String

        Dim sCurrentLine As String = ""                 'Complete line from a given iteration entry
        Dim info As New StringBuilder("")               'Build this string with info
        Dim sInfoToAppend As String              'Most current info to be written.

        Dim sNames As String = sGetMaterialInfoNames(MatInfo)

        ' The ID is padded to 7 characters with its bar to match "|  ID" in the header; ID 42
        ' becomes "| 42   ".
        info.Append("|" + MatInfo.ID.ToString.PadLeft(MatInfo.ID.ToString.Length + 1).PadRight(6))
        Dim sCurrentString As String = ""
        sCurrentString = sNames
        ' Each column is a bar, three spaces and the value, padded to the width given here.
        ' PadRight never truncates, so a value longer than width minus 3 pushes every later column
        ' to the right; a 90-character name list makes this column 94 wide instead of 86.
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(85))

        sCurrentString = MatInfo.Code
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(15))

        sCurrentString = MatInfo.Form
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(25))

        sCurrentString = MatInfo.NominalComposition
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(25))

        sCurrentString = MatInfo.Grade
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))

        sCurrentString = MatInfo.Class
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))

        sCurrentString = MatInfo.Type
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))

        sCurrentString = MatInfo.Temper
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))

        sCurrentString = MatInfo.MinDimension.ToString
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))

        sCurrentString = MatInfo.MaxDimension.ToString
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))

        sCurrentString = MatInfo.StrengthTable
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))

        sCurrentString = MatInfo.ExternalPressureChart.ToString
        info.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))

        sInfoToAppend = info.ToString + vbCrLf
        sCurrentLine += sInfoToAppend

        'Add the current line to the return string...
        sReturnstring += sCurrentLine

        Return sReturnstring

    End Function

    Public Shared Function sGetDesignationInfoHeader(MatInfo As PropertyDatabaseMaterialInfo) As String

        'Create a string builder object
        Dim s As New StringBuilder("")

        s.AppendLine("Material Cross-reference Table:")
        s.AppendLine()

        'Get the material info appended to the string
        s.Append("|" + sCntry.PadLeft(sCntry.Length + 3).PadRight(sCntry.Length + 10))
        s.Append("|" + sDsgTyp.PadLeft(sDsgTyp.Length + 3).PadRight(sDsgTyp.Length + 22))
        s.Append("|" + sNum.PadLeft(sNum.Length + 3).PadRight(sNum.Length + 6))
        s.Append("|" + sComp.PadLeft(sComp.Length + 3).PadRight(sComp.Length + 6))

        'Return the Design info.
        Return s.ToString

    End Function


    Public Shared Function sGetDesignationInfo(Database As PropertyDatabase, MatInfo As PropertyDatabaseMaterialInfo) As String

        'Return string used so we can attach new lines
        Dim sReturnString As String = ""

        'Get a list of Designations for the given material
        Dim List As List(Of PropertyDatabaseDesignation) = DatabaseUtilites.GetDesignationList(Database, MatInfo)

        'Create a string builder object
        Dim s As New StringBuilder("")

        'Begin loop through designations of a given material
        For Each DsgItem In List
            'Create a new line object
            Dim sCurLine As New StringBuilder("")

            'Get the material info appended to the string
            sCurLine.Append("|" + DsgItem.Country.Trim.PadLeft(DsgItem.Country.Trim.Length + 3).PadRight(sCntry.Trim.Length + 10))
            ' Values longer than their column are not cut, so later columns shift.
            sCurLine.Append("|" + DsgItem.DesignationType.Trim.PadLeft(DsgItem.DesignationType.Trim.Length + 3).PadRight(sDsgTyp.Trim.Length + 22))
            sCurLine.Append("|" + DsgItem.Number.Trim.PadLeft(DsgItem.Number.Trim.Length + 3).PadRight(sNum.Trim.Length + 6))

            'Loop through nominal compositions
            sCurLine.Append("|   ")
            Dim iCompStart As Integer = sCurLine.Length
            For iNum As Integer = 0 To DsgItem.NominalComposition.Count - 1
                Dim CurString As String = DsgItem.NominalComposition(iNum)
                If CurString.Trim <> "" Then
                    If sCurLine.Length > iCompStart Then
                        sCurLine.Append(", ")
                    End If
                    sCurLine.Append(CurString.Trim)
                End If
            Next
            ' One line per designation. An empty designation list returns "".
            s.AppendLine(sCurLine.ToString)
        Next

        'Return the Design info.
        sReturnString = s.ToString
        Return sReturnString

    End Function

    Public Shared Function sGetMaterialGroupInfo(MatInfo As PropertyDatabaseMaterialInfo) As String

        Dim s As New StringBuilder("")
        ' "Material ID _ is a member of the following Material Groups":
        'Print each on a new line: 
        '1: EVVOTIX-EVVOTIX
        '2: EVVOTIX-US


        s.Append("Material ID ")
        s.Append(MatInfo.ID.ToString)
        s.Append(" belongs to the following groups: ")

        Dim iGroupStart As Integer = s.Length
        For iGroup As Integer = 0 To MatInfo.MaterialGroupID.Count - 1
            Dim iGroupID As Integer = MatInfo.MaterialGroupID(iGroup)
            ' A group ID missing from MaterialGroup makes sGetMaterialGroupName throw, which
            ' aborts the whole string.
            Dim sGroupName As String = sGetMaterialGroupName(MatInfo.Parent, iGroupID)
            If sGroupName.Trim() <> "" Then
                If s.Length > iGroupStart Then
                    s.Append(", ")

                End If
                s.Append(sGroupName)

            End If
        Next


        Return s.ToString

    End Function

    ''' <summary>
    ''' The double From yields one row per matching group entry. Distinct keeps a material once even
    ''' if its ID list repeats this group. Rows are ordered by material ID.
    ''' </summary>
    Public Shared Function sGetMaterialGroupInfo(MatGrp As PropertyDatabaseMaterialGroup) As String

        Dim s As New StringBuilder("")
        s.Append("Material Group ")
        s.Append(MatGrp.Name)
        s.Append(" has the following materials: ")
        s.AppendLine()

        Dim sInfoString As String = sGetMaterialInfoHeader()
        ' AppendLine ends the header row so the first material row starts on its own line.
        s.AppendLine(sInfoString)

        'Select * from PropertyDatabaseMaterialInfo where matinfo.id in matgrp.ID
        Dim list = (From MatInfo In MatGrp.Parent.MaterialInfo
                    From iGrp In MatInfo.MaterialGroupID
                    Where iGrp = MatGrp.ID
                    Order By MatInfo.ID
                    Select MatInfo).Distinct

        For Each MatInfo In list.ToList
            s.Append(sGetMaterialInfo(MatInfo))
        Next

        Return s.ToString

    End Function

    Public Shared Function sGetMaterialInfoHeader() As String

        Dim s As New StringBuilder("")

        'Add a header to the table
        s.AppendLine()
        ' Seven characters wide, matching the ID cell built in sGetMaterialInfo.
        s.Append("|  ID".PadRight(7))

        'Get the material info appended to the string
        Dim sCurrentString As String = ""
        sCurrentString = "Names"
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(85))
        sCurrentString = "Code"
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(15))
        sCurrentString = "Form"
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(25))
        sCurrentString = "Nom. Comp."
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(25))
        sCurrentString = "Grade"
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))
        sCurrentString = "Class"
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))
        sCurrentString = sDsgTyp
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))
        sCurrentString = "Temper"
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))
        sCurrentString = "Min Dimension"
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))
        sCurrentString = "Max Dimension"
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))
        sCurrentString = "Strength Table"
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))
        sCurrentString = "Ext. Press. Chart"
        s.Append("|" + sCurrentString.PadLeft(sCurrentString.Length + 3).PadRight(20))

        'Return header
        Return s.ToString

    End Function

    ''' <summary>
    ''' Names are joined with "," and no space. Blank names are skipped, but kept names are not
    ''' trimmed.
    ''' </summary>
    Public Shared Function sGetMaterialInfoNames(MatInfo As PropertyDatabaseMaterialInfo) As String

        'Create a new StringBuilder object to rebuild a comma-separated list of names
        'without running the risk of a leading comma (stemming from an empty EVVOTIX Name).
        Dim NamesBuilder As New StringBuilder("")

        For Each n In MatInfo.Names

            'Ignore empty names
            If NamesBuilder.ToString <> "" And n.Trim <> "" Then
                NamesBuilder.Append("," + n)
            ElseIf n.Trim <> "" Then
                NamesBuilder.Append(n)
            End If


        Next

        Return NamesBuilder.ToString

    End Function

    ''' <summary>
    ''' No return type is declared, so callers receive Object. Returns "" when no material has this
    ''' ID; otherwise returns the first match's names.
    ''' </summary>
    Public Shared Function sGetMaterialNameByID(Database As PropertyDatabase, iID As Integer)

        Dim D = From Mat In Database.MaterialInfo Where Mat.ID = iID
        Dim s = D.Select(Function(Mat) Mat).Distinct
        If s.ToList.Count = 0 Then
            Return ""
        End If

        Return sGetMaterialInfoNames(s.ToList(0))

    End Function

    ''' <summary>
    ''' Distinct is case-sensitive and keeps first-occurrence order.
    ''' </summary>
    Public Shared Function sGetMaterialGroupNames(Database As PropertyDatabase) As List(Of String)

        'Get material group names
        Dim s = Database.MaterialGroup.Select(Function(MatGrp) MatGrp.Name).Distinct
        Return s.ToList

    End Function

    Public Shared Function sGetMaterialGroupName(Database As PropertyDatabase, ID As Integer) As String

        'Get material group name for a given ID
        Dim sName = From MatGrp In Database.MaterialGroup Where MatGrp.ID = ID Select MatGrp.Name
        ' Throws ArgumentOutOfRangeException when no group has this ID. If IDs repeat, the first
        ' group in stored order wins.
        Return sName.ToList(0)

    End Function

    ''' <summary>
    ''' Uses "; " as separator, unlike the "," in sGetMaterialInfoNames. Blank names are skipped,
    ''' kept names untrimmed.
    ''' </summary>
    Public Shared Function sGetAlternateNameString(MatInfo As PropertyDatabaseMaterialInfo) As String

        Dim sReturn As String = ""
        Dim sName As String = ""
        For i As Integer = 0 To MatInfo.Names.Length - 1

            'Grab the current name and determine if it is blank...
            sName = MatInfo.Names(i)
            If sName.Trim() <> "" Then

                'If sReturn is empty, then we are working on the first name so just set it equal to the current name
                If sReturn.Trim() = "" Then
                    sReturn = sName

                    'Then sName is not the first name.  Add the separator and add sName to sReturn
                Else
                    sReturn = sReturn + "; " + sName
                End If

            End If
        Next

        Return sReturn

    End Function

    Public Shared Function GetListOfAvailableProperties(Database As PropertyDatabase) As List(Of String)

        'Get a list of the available properties in the database.

        Dim OrderedList As List(Of String)


        ' Returns Nothing, not an empty list, when the database has no correlations; callers must
        ' check.
        If IsNothing(Database.Correlation) Then
            Return Nothing
        Else

            'Go through all the correlation properties defined in the database and assemble a list of all Dependent variables found
            Dim PropertyNames = (From Corr As PropertyDatabaseCorrelation In Database.Correlation Order By Corr.DependentVariable.Name Select Corr.DependentVariable.Name).Distinct

            ' Distinct keeps first-occurrence order, so the names stay sorted.
            OrderedList = PropertyNames.ToList

        End If

        Return OrderedList

    End Function

    Public Shared Function sBuildCorrelationNodeName(Corr As PropertyDatabaseCorrelation) As String

        Dim sTitle As String = ""

        'Grab the Dependent Variable
        sTitle = GetConcatenatedSource(Corr)
        sTitle += ": "

        'Add the first independent variable range to the title
        Dim sRange As String = ""
        ' Sources "A", "B" with range 20 to 400 in "F" give "A, B: 20 - 400 F".
        sRange = Corr.IndependentVariables(0).LowValue & " - " & Corr.IndependentVariables(0).HighValue & " " & Corr.IndependentVariables(0).Units
        sTitle += sRange

        Return sTitle
    End Function

    ''' <summary>
    ''' The "s" pattern is culture-invariant and has the form yyyy-MM-ddTHH:mm:ss. After stripping,
    ''' "data.xml" becomes "data_BackupyyyyMMddTHHmmss.xml" in the same folder. It uses local time
    ''' to the second, so two backups made within the same second get the same name.
    ''' </summary>
    Public Shared Function sGetBackupFileName(OriginalFile As System.IO.FileInfo) As String

        'Public function to build a backup filename (in the same directory) based on the input file name.
        'Use "s" to make it easy to sort file names chronologically.
        Dim BackupFileName As String = "_Backup" + Now.ToString("s")

        'Remove dashes and colons from date/time so it is filename-worthy.
        BackupFileName = sMakeSortableDateFileNameWorthy(BackupFileName)

        'Get original filename and append the backup suffix before the extension.
        Dim BackupFilePath = Path.Combine(New String() {OriginalFile.DirectoryName, Path.GetFileNameWithoutExtension(OriginalFile.FullName) + BackupFileName + OriginalFile.Extension})

        'Finally, return the backup filename and get outta here
        Return BackupFilePath

    End Function

    Private Shared Function sMakeSortableDateFileNameWorthy(sTime As String) As String

        'Perform necessary character replacement to make Sortable date time filename-worthy

        sTime = sTime.Replace("-", "")
        ' Colons are not allowed in Windows file names. Removing dashes as well keeps the stamp
        ' fixed-width, so names still sort by time.
        sTime = sTime.Replace(":", "")

        Return sTime

    End Function

    Public Shared Function GetConcatenatedSource(Correlation As PropertyDatabaseCorrelation) As String

        'Returns the concatenated source string from a data source list...
        Dim s As String = ""
        ' A blank first source leaves s empty, so the next one gets no leading separator.
        For Each Source As String In Correlation.DataInfo.Source
            If s = "" Then
                s = Source
            Else
                s = s + ", " + Source
            End If
        Next

        Return s

    End Function

End Class

End Namespace
