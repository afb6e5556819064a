' Builds display names for a material record by filling a format string's placeholder tags with
' the record's fields and designation values. sGetNameList walks the material's alias names and,
' for each copy of the format, replaces tags in a fixed order through sReplaceTags. For
' designation tags, sReplaceDesignationTags first looks up the value. Each brace tag takes the
' full value, and each angle-bracket tag takes a version abbreviated by the shortening table built
' in the constructor. A value already present in the partly built name is dropped instead of
' repeated, so the replacement order decides which tag keeps a shared value.
Imports MaterialDatabaseAccess.XsdCode

Namespace DatabaseUtilityCode
  Public Class MaterialNameBuilder

    ''' <summary>
    ''' Read on each sGetNameList call, so changing it after construction affects every later name.
    ''' </summary>
    Public Property sMaterialNameFormat As String
    ''' <summary>
    ''' When False only the first alias in Mat.Names gets a name; when True every alias yields one.
    ''' </summary>
    Public Property bBuildNameForEachAlias As Boolean

    Public Structure ItmToShorten
      Dim LongName As String
      Dim ShortName As String
    End Structure

    ''' <summary>
    ''' Abbreviation pairs applied in list order by sShortenString; filled once by the constructor,
    ''' and needed before any angle-bracket tag is replaced.
    ''' </summary>
    Private ItmsThatCanBeShortened As List(Of ItmToShorten)

    ''' <summary>
    ''' Returns one name per alias, or one name when bBuildNameForEachAlias is False; an empty
    ''' Mat.Names gives an empty list. The designation list is fetched once and passed to every
    ''' designation lookup.
    ''' </summary>
    Public Function sGetNameList(Mat As PropertyDatabaseMaterialInfo, Optional sEVVOTIXDisplayName As String = "") As List(Of String)
      Dim sNames As New List(Of String)
      Dim sName As String = ""
      'Get any associated Designations
      Dim DsgLst As List(Of PropertyDatabaseDesignation) = DatabaseUtilites.GetDesignationList(Mat.Parent, Mat)

      'Build names for each alias
      For Each sBaseName As String In Mat.Names 'Build the material name without extension
        Dim sNewName As String
        'Remove all of the substitution tags and replace them with their values
        sNewName = sMaterialNameFormat
        sName = Mat.ID
        ' ID tags get the raw ID, with no abbreviation, no "unspec." blanking and no duplicate
        ' check.
        sNewName = sNewName.Replace(sIDTag, sName)
        sNewName = sNewName.Replace(sIDTagShort, sName)

        ' The EVVOTIX name goes in before the material name and fields. A later value equal to
        ' text already in the name is then dropped instead of repeated.
        sNewName = sReplaceDesignationTags(sNewName, Mat, "EVVOTIX", sEVVOTIXNameTag, sEVVOTIXNameTagShort, DsgLst).Trim

        'This is a little different so we could make it into another function
        sNewName = sReplaceTags(sNewName, sEVVOTIXDisplayTag, sEVVOTIXDisplayTagShort, sEVVOTIXDisplayName).Trim

        sNewName = sReplaceTags(sNewName, sNameTag, sNameTagShort, sBaseName).Trim

        sNewName = sReplaceTags(sNewName, sNomCompTag, sNomCompTagShort, Mat.NominalComposition).Trim
        sNewName = sReplaceTags(sNewName, sClassTag, sClassTagShort, Mat.Class).Trim
        sNewName = sReplaceTags(sNewName, sGradeTag, sGradeTagShort, Mat.Grade).Trim
        sNewName = sReplaceTags(sNewName, sTemperTag, sTemperTagShort, Mat.Temper).Trim 'Temper comes from the database in Title Case
        sNewName = sReplaceTags(sNewName, sTypeTag, sTypeTagShort, Mat.Type).Trim
        ' Example: the format "{Name} {ASME}" with alias "SA-240" and Code "SA-240" first becomes
        ' "SA-240 {ASME}". The ASME value is then already present, so the tag is removed, leaving
        ' "SA-240".
        sNewName = sReplaceTags(sNewName, sASMETag, sASMETagShort, Mat.Code).Trim
        sNewName = sReplaceTags(sNewName, sPrdFrmTag, sPrdFrmTagShort, Mat.Form).Trim
        sNewName = sReplaceDesignationTags(sNewName, Mat, "UNS", sUNSTag, sUNSTagShort, DsgLst).Trim
        sNewName = sReplaceDesignationTags(sNewName, Mat, "EVVOTIX", sEVVOTIXTag, sEVVOTIXTagShort, DsgLst).Trim
        sNewName = sReplaceDesignationTags(sNewName, Mat, "ASTM", sASTMTag, sASTMTagShort, DsgLst).Trim
        sNewName = sReplaceDesignationTags(sNewName, Mat, "Mechanical Design Code", sMechTag, sMechTagShort, DsgLst).Trim

        ' Empty values leave gaps such as "304  Ann.", which this collapses to single spaces.
        sNewName = sRemoveMultSpaceBetweenItems(sNewName)
        'Save the name
        sNames.Add(sNewName.Trim)
        If bBuildNameForEachAlias = False Then Exit For
      Next
      Return sNames
    End Function

    ''' <summary>
    ''' Does nothing unless one of the tags is present, so unused tags cause no designation lookup.
    ''' With no designation of the requested type, the tag is replaced by an empty value.
    ''' </summary>
    Private Function sReplaceDesignationTags(sMatName As String, Mat As PropertyDatabaseMaterialInfo, sDesignationType As String, sLongTag As String, sShortTag As String, DsgLst As List(Of PropertyDatabaseDesignation))
      If sMatName.Contains(sLongTag) OrElse sMatName.Contains(sShortTag) Then
        Dim Repacement As String = ""
        Dim Dsgns As List(Of PropertyDatabaseDesignation) = DatabaseUtilites.GetDesignationsByType(Mat.Parent, Mat, sDesignationType, DsgLst)
        Select Case sLongTag
          Case sEVVOTIXNameTag
            ' The EVVOTIX Name tag takes the first entry of the first designation's
            ' NominalComposition; every other tag takes that designation's trimmed Number.
            If Dsgns.Count > 0 Then Repacement = Dsgns(0).NominalComposition(0)
          Case Else
            If Dsgns.Count > 0 Then Repacement = Dsgns(0).Number.Trim
        End Select
        sMatName = sReplaceTags(sMatName, sLongTag, sShortTag, Repacement)
      End If
      Return sMatName
    End Function

    ''' <summary>
    ''' Any value containing "unspec." in any letter case is blanked first. The long tag is handled
    ''' before the short one, so once its value is inserted the short tag finds it present and is
    ''' removed: "{Grade} &lt;Grade&gt;" with Grade "304" gives "304 ".
    ''' </summary>
    Private Function sReplaceTags(sMatName As String, sLongTag As String, sShortTag As String, sReplaceString As String) As String
      Dim sNew As String = sMatName
      Dim bLong As Boolean = sNew.Contains(sLongTag)
      Dim bShort As Boolean = sNew.Contains(sShortTag)

      If (bLong OrElse bShort) Then
        If sReplaceString.ToLower.Contains("unspec.") Then sReplaceString = ""
      End If

      If bLong Then
        ' A value of one character or less is always inserted even if it occurs in the name;
        ' longer values already present cause the tag to be removed instead.
        Dim bStringAlreadyExists = sNew.Contains(sReplaceString) And sReplaceString.Length > 1
        If bStringAlreadyExists Then
          sNew = sNew.Replace(sLongTag, "")
        Else
          sNew = sNew.Replace(sLongTag, sReplaceString)
        End If
      End If
      If bShort Then
        ' Unlike the long-tag test there is no length check here, and the full value is tested,
        ' not its shortened form.
        If sNew.Contains(sReplaceString) Then
          sNew = sNew.Replace(sShortTag, "")
        Else
          sNew = sNew.Replace(sShortTag, sShortenString(sReplaceString))
        End If
      End If
      Return sNew
    End Function


    ''' <summary>
    ''' Stores the format and alias flag and builds the shortening table this instance uses for
    ''' angle-bracket tags.
    ''' </summary>
    Public Sub New(sNameFormat As String, bBuildNameForEveryAlias As Boolean)
      sMaterialNameFormat = sNameFormat
      bBuildNameForEachAlias = bBuildNameForEveryAlias
      ItmsThatCanBeShortened = BuildListOfStringsToShorten()
    End Sub

    ''' <summary>
    ''' Replacements are case-sensitive and applied in list order, each working on the previous
    ''' result: "Stress Relieved Seamless" becomes "Stress Relieved S" and then "S/R S".
    ''' </summary>
    Private Function sShortenString(s As String) As String
      Dim sNew As String = s
      For Each Shrt As ItmToShorten In ItmsThatCanBeShortened
        sNew = sNew.Replace(Shrt.LongName, Shrt.ShortName)
      Next
      Return sNew
    End Function

    ''' <summary>
    ''' Longer phrases come before phrases they contain, such as "Plate (Strip)" before "Plate" and
    ''' "Stress Relieved" before "Stress". Because of this, "Plate (Strip)" becomes "(Strip)" rather
    ''' than "Pl. (Strip)".
    ''' </summary>
    Public Function BuildListOfStringsToShorten() As List(Of ItmToShorten)
      Dim Strings As New List(Of ItmToShorten)
      Dim Shortening As ItmToShorten
      Shortening = New ItmToShorten With {.LongName = "Carbon Steel", .ShortName = "C.S."} : Strings.Add(Shortening)
      Shortening = New ItmToShorten With {.LongName = "Stainless Steel", .ShortName = "Stn. Stl."} : Strings.Add(Shortening)
      Shortening = New ItmToShorten With {.LongName = "Welded", .ShortName = "W"} : Strings.Add(Shortening)
      Shortening = New ItmToShorten With {.LongName = "Seamless", .ShortName = "S"} : Strings.Add(Shortening)
      Shortening = New ItmToShorten With {.LongName = "Plate (Strip)", .ShortName = "(Strip)"} : Strings.Add(Shortening)
      Shortening = New ItmToShorten With {.LongName = "Plate", .ShortName = "Pl."} : Strings.Add(Shortening)
      Shortening = New ItmToShorten With {.LongName = "Annealed", .ShortName = "Ann."} : Strings.Add(Shortening)
      Shortening = New ItmToShorten With {.LongName = "Stress Relieved", .ShortName = "S/R"} : Strings.Add(Shortening)
      Shortening = New ItmToShorten With {.LongName = "Stress", .ShortName = "Str."} : Strings.Add(Shortening)

      Return Strings
    End Function

    ''' <summary>
    ''' Repeats until no double space remains: three spaces become two after one pass, then one
    ''' after the next.
    ''' </summary>
    Private Function sRemoveMultSpaceBetweenItems(str As String) As String
      str = str.Trim
      While str.Contains("  ")
        str = str.Replace("  ", " ")
      End While
      Return str
    End Function

    ''' <summary>
    ''' Brace tags receive full values; the matching angle-bracket tags below receive values
    ''' shortened by sShortenString.
    ''' </summary>
    Private Shared sIDTag As String = "{ID}"
    Private Shared sNameTag As String = "{Name}"
    Private Shared sNomCompTag As String = "{Nominal Composition}"
    Private Shared sGradeTag As String = "{Grade}"
    Private Shared sClassTag As String = "{Class}"
    Private Shared sTemperTag As String = "{Temper}"
    Private Shared sTypeTag As String = "{Type}"
    Private Shared sASMETag As String = "{ASME}"
    Private Shared sUNSTag As String = "{UNS}"
    Private Shared sEVVOTIXTag As String = "{EVVOTIX}"
    Private Shared sEVVOTIXNameTag As String = "{EVVOTIX Name}"
    Private Shared sASTMTag As String = "{ASTM}"
    Private Shared sMechTag As String = "{Mechanical}"
    Private Shared sPrdFrmTag As String = "{Product Form}"
    ''' <summary>
    ''' Public and shared, so changing it alters the display tag for every instance of the class.
    ''' </summary>
    Public Shared Property sEVVOTIXDisplayTag As String = "{EVVOTIX Display Name}"

    Private Shared sIDTagShort As String = "<ID>"
    Private Shared sNameTagShort As String = "<Name>"
    Private Shared sNomCompTagShort As String = "<Nominal Composition>"
    Private Shared sGradeTagShort As String = "<Grade>"
    Private Shared sClassTagShort As String = "<Class>"
    Private Shared sTemperTagShort As String = "<Temper>"
    Private Shared sTypeTagShort As String = "<Type>"
    Private Shared sASMETagShort As String = "<ASME>"
    Private Shared sUNSTagShort As String = "<UNS>"
    Private Shared sEVVOTIXTagShort As String = "<EVVOTIX>"
    Private Shared sEVVOTIXNameTagShort As String = "<EVVOTIX Name>"
    Private Shared sASTMTagShort As String = "<ASTM>"
    Private Shared sMechTagShort As String = "<Mechanical>"
    Private Shared sPrdFrmTagShort As String = "<Product Form>"
    Private Shared sEVVOTIXDisplayTagShort As String = "<EVVOTIX Display Name>"
  End Class
End Namespace
