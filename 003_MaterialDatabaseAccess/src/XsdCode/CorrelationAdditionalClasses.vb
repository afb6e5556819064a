' Holds the XML-serializable pieces of a correlation: table rows pairing one dependent value with
' an array of independent values, descriptions of the dependent and independent variables with
' units and low/high bounds, numbered constants, source and note text, and a table that holds the
' rows plus its interpolation method. Each class inherits CloneableObject and only stores data.
' Each constructor sets numbers to the RMISS or IMISS markers and strings to fixed text, so a
' fresh object never holds Nothing in those members. The Note and TableRecords setters also turn
' Nothing into an empty array.
Imports System.Xml
Imports System.Xml.Serialization

Namespace XsdCode

    ''' <summary>
    ''' All these classes use the same XmlType namespace, and their child elements are read and
    ''' written in it, so it has to match the namespace in the files being loaded. AnonymousType
    ''' means the class is written as an element's inline content, not as a named schema type.
    ''' </summary>
    <XmlType(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd", AnonymousType:=True),
    Serializable(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0")>
    Public Class PropertyDatabaseCorrelationPropertyTableTableRecords
        Inherits CloneableObject

#Region "Invariant Properties"

        ''' <summary>
        ''' One table row: the value of the dependent variable at this row.
        ''' </summary>
        Private dependentVariableValueField As Double
        ''' <summary>
        ''' The independent-variable values for the same row, serialized as repeated
        ''' IndependentVariableValues elements with no wrapping element.
        ''' </summary>
        Private independentVariableValuesField() As Double

        ''' <summary>
        ''' A new row starts with one unset independent value rather than an empty array, so code
        ''' that reads index 0 of a new row finds RMISS instead of going out of range.
        ''' </summary>
        Public Sub New()
            ' The default is RMISS, the Double -1E+24. The same default is used for unset numbers
            ' in all these classes.
            Me.DependentVariableValue = PropertyCalculationCode.PropertyCalculator.RMISS
            ' The list only builds the one-element array that ToArray hands to the property.
            Dim vD As New List(Of Double)

            vD.Add(PropertyCalculationCode.PropertyCalculator.RMISS)

            Me.IndependentVariableValues = vD.ToArray()
        End Sub

        ''' <remarks/>
        Public Property DependentVariableValue() As Double
            Get
                Return Me.dependentVariableValueField
            End Get
            Set(ByVal value As Double)
                Me.dependentVariableValueField = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("IndependentVariableValues")>
        Public Property IndependentVariableValues() As Double()
            Get
                Return Me.independentVariableValuesField
            End Get
            Set(ByVal value As Double())
                Me.independentVariableValuesField = value
            End Set
        End Property

#End Region

    End Class

    <XmlType(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd", AnonymousType:=True),
    Serializable(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0")>
    Public Class PropertyDatabaseCorrelationDependentVariable
        Inherits CloneableObject

#Region "Invariant Properties"

        ''' <summary>
        ''' Name, units and bounds of the correlation's output variable; LowValue and HighValue stay
        ''' at RMISS until they are set.
        ''' </summary>
        Private nameField As String
        Private unitOfMeasureField As String
        Private unitsField As String
        Private lowValueField As Double
        Private highValueField As Double

        ''' <summary>
        ''' XmlIgnore keeps this title out of the saved XML, so after a load it is Nothing until set
        ''' in memory.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property UOMobjTitle As String

        ''' <summary>
        ''' Also not serialized, so after a load it is 0 until set.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property UOMobjIndex As Integer

        Public Sub New()
            Me.HighValue = PropertyCalculationCode.PropertyCalculator.RMISS
            Me.LowValue = PropertyCalculationCode.PropertyCalculator.RMISS
            ' A new dependent variable gets an empty name, while a new independent variable gets a
            ' placeholder name.
            Me.Name = ""
            Me.Units = ""
            Me.UnitOfMeasure = ""
        End Sub


        ''' <remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property UnitOfMeasure() As String
            Get
                Return Me.unitOfMeasureField
            End Get
            Set(ByVal value As String)
                Me.unitOfMeasureField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property Units() As String
            Get
                Return Me.unitsField
            End Get
            Set(ByVal value As String)
                Me.unitsField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property LowValue() As Double
            Get
                Return Me.lowValueField
            End Get
            Set(ByVal value As Double)
                Me.lowValueField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property HighValue() As Double
            Get
                Return Me.highValueField
            End Get
            Set(ByVal value As Double)
                Me.highValueField = value
            End Set
        End Property
#End Region
    End Class

    <XmlType(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd", AnonymousType:=True),
    Serializable(),
    System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0")>
    Public Class PropertyDatabaseCorrelationConstants
        Inherits CloneableObject

#Region "Invariant Properties"

        ''' <summary>
        ''' The integer label of the constant, left at IMISS, the integer marker that matches RMISS,
        ''' until assigned.
        ''' </summary>
        Private subscriptLabelField As Integer
        Private valueField As Double
        Private unitsField As String

        ''' <summary>
        ''' A new constant has no value and no label: Value is RMISS and SubscriptLabel is IMISS.
        ''' </summary>
        Public Sub New()
            Me.Value = PropertyCalculationCode.PropertyCalculator.RMISS
            Me.SubscriptLabel = PropertyCalculationCode.PropertyCalculator.IMISS
            Me.Units = ""
        End Sub

        ''' <remarks/>
        Public Property SubscriptLabel() As Integer
            Get
                Return Me.subscriptLabelField
            End Get
            Set(ByVal value As Integer)
                Me.subscriptLabelField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property Value() As Double
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As Double)
                Me.valueField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property Units() As String
            Get
                Return Me.unitsField
            End Get
            Set(ByVal value As String)
                Me.unitsField = value
            End Set
        End Property
#End Region
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"),
    Serializable(),
    XmlType(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd", AnonymousType:=True)>
    Public Class PropertyDatabaseCorrelationDataInfo
        Inherits CloneableObject

#Region "Invariant Properties"

        ''' <summary>
        ''' Each array item is written as its own Source or Note element, with no wrapping element.
        ''' An empty Note list is written as no element, and reads back as an empty list.
        ''' </summary>
        Private sourceField() As String
        Private noteField() As String


        ''' <summary>
        ''' In Visual Basic, New String(0) {} gives an array with upper bound 0, that is one
        ''' element, so each list starts with exactly one entry.
        ''' </summary>
        Public Sub New()
            Me.Note = New String(0) {}
            Me.Source = New String(0) {}
            Me.Note(0) = ""
            ' A new record starts with one placeholder source and one empty note.
            Me.Source(0) = "New Source"
        End Sub

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Source")>
        Public Property Source() As String()
            Get
                Return Me.sourceField
            End Get
            Set(ByVal value As String())
                ' Unlike Note, this setter keeps a Nothing value as given.
                Me.sourceField = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Note")>
        Public Property Note() As String()
            Get
                Return Me.noteField
            End Get
            Set(ByVal value As String())
                ' If(value, ...) keeps value unless it is Nothing. Nothing becomes a zero-length
                ' array, so callers can read Note.Length without a null check.
                Me.noteField = If(value, New String() {})
            End Set
        End Property

#End Region
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"),
    Serializable(),
    XmlType(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd", AnonymousType:=True)>
    Public Class PropertyDatabaseCorrelationIndependentVariables
        Inherits CloneableObject

#Region "Invariant Properties"

        Private nameField As String
        Private unitOfMeasureField As String
        ''' <summary>
        ''' Units here is marked IsNullable, so a Nothing value is written as an element with
        ''' xsi:nil="true" instead of being left out. The Units of the dependent variable has no
        ''' such mark and is left out when Nothing.
        ''' </summary>
        Private unitsField As String
        Private lowValueField As Double
        Private highValueField As Double

        <System.Xml.Serialization.XmlIgnore()>
        Public Property UOMobjTitle As String

        <System.Xml.Serialization.XmlIgnore()>
        Public Property UOMobjIndex As Integer

        ''' <summary>
        ''' Same defaults as the dependent variable, except for the placeholder name below.
        ''' </summary>
        Public Sub New()
            Me.Name = "New Independent Variable"
            Me.Units = ""
            Me.UnitOfMeasure = ""
            Me.HighValue = PropertyCalculationCode.PropertyCalculator.RMISS
            Me.LowValue = PropertyCalculationCode.PropertyCalculator.RMISS
        End Sub

        ''' <remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property UnitOfMeasure() As String
            Get
                Return Me.unitOfMeasureField
            End Get
            Set(ByVal value As String)
                Me.unitOfMeasureField = value
            End Set
        End Property

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
        Public Property Units() As String
            Get
                Return Me.unitsField
            End Get
            Set(ByVal value As String)
                Me.unitsField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property LowValue() As Double
            Get
                Return Me.lowValueField
            End Get
            Set(ByVal value As Double)
                Me.lowValueField = value
            End Set
        End Property

        ''' <remarks/>
        Public Property HighValue() As Double
            Get
                Return Me.highValueField
            End Get
            Set(ByVal value As Double)
                Me.highValueField = value
            End Set
        End Property

#End Region
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"),
    Serializable(),
    XmlType(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd", AnonymousType:=True)>
    Public Class PropertyDatabaseCorrelationPropertyTable
        Inherits CloneableObject

#Region "Invariant Properties"

        ''' <summary>
        ''' The table rows in stored order, serialized as repeated TableRecords elements with no
        ''' wrapper.
        ''' </summary>
        Private tableRecordsField() As PropertyDatabaseCorrelationPropertyTableTableRecords
        ''' <summary>
        ''' Tells the calculation code how to find values between table rows.
        ''' </summary>
        Private tableInterpolationMethodField As InterpolationMethod

        ''' <summary>
        ''' A new table has no rows and uses linear interpolation.
        ''' </summary>
        Public Sub New()
            Me.TableRecords = New PropertyDatabaseCorrelationPropertyTableTableRecords() {}
            Me.TableInterpolationMethod = InterpolationMethod.linear
        End Sub

        ''' <remarks/>
        <System.Xml.Serialization.XmlElementAttribute("TableRecords")>
        Public Property TableRecords() As PropertyDatabaseCorrelationPropertyTableTableRecords()
            Get
                Return Me.tableRecordsField
            End Get
            Set(ByVal value As PropertyDatabaseCorrelationPropertyTableTableRecords())
                ' A Nothing assignment, including one during a load, is stored as an empty array,
                ' so TableRecords is never Nothing and loops over it need no null check.
                Me.tableRecordsField = If(value, New PropertyDatabaseCorrelationPropertyTableTableRecords() {})
            End Set
        End Property

        ''' <remarks/>
        Public Property TableInterpolationMethod() As InterpolationMethod
            Get
                Return Me.tableInterpolationMethodField
            End Get
            Set(ByVal value As InterpolationMethod)
                Me.tableInterpolationMethodField = value
            End Set
        End Property
#End Region
    End Class


End Namespace
