' Declares three enums that XML serialization uses to map schema string values onto .NET members
' when material data is read or written. Where a member carries an XmlEnum attribute, that
' attribute's text is what appears in the XML. Otherwise the member name itself is the XML text.
Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace XsdCode
'''<summary>
'''Type-safe enum class for the schema enum ExternalPressureTable
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"), _
 Global.System.SerializableAttribute(), _
 Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd"), _
 Global.System.Xml.Serialization.XmlRootAttribute(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd", IsNullable:=False)> _
Public Enum ExternalPressureTable

    ''' <summary>
    ''' None has no XmlEnum attribute, so it is read and written as the literal text "None".
    ''' </summary>
    None

    ''' <summary>
    ''' The XML text must match "Table CS-1" exactly, including case, space and hyphen. A value
    ''' matching no member makes XmlSerializer throw during deserialization.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Table CS-1")> _
    TableCS1

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table CS-2")> _
    TableCS2

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-3")> _
    TableNFN3

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-4")> _
    TableNFN4

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFC-3")> _
    TableNFC3

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFC-4")> _
    TableNFC4

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-8")> _
    TableNFN8

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-9")> _
    TableNFN9

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-17")> _
    TableNFN17

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table HA-1")> _
    TableHA1

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table HA-2")> _
    TableHA2

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table HA-3")> _
    TableHA3

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table HA-4")> _
    TableHA4

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-7")> _
    TableNFN7

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-10")> _
    TableNFN10

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table HA-5")> _
    TableHA5

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-2")> _
    TableNFN2

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-12")> _
    TableNFN12

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFT-2")> _
    TableNFT2

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFT-1")> _
    TableNFT1

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFT-3")> _
    TableNFT3

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFC-6")> _
    TableNFC6

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFC-1")> _
    TableNFC1

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFC-2")> _
    TableNFC2

    ''' <summary>
    ''' The spaces in this text are part of the match, so "Table NFN-19 Upper Half" maps here and
    ''' "Table NFN-19" alone does not.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-19 Upper Half")> _
    TableNFN19UpperHalf

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-19 Lower Half")> _
    TableNFN19LowerHalf

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-16")> _
    TableNFN16

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFN-24")> _
    TableNFN24

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFZ-1")> _
    TableNFZ1

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table NFA-1")> _
    TableNFA1

    ''' <summary>
    ''' No numeric values are assigned, so they follow declaration order rather than table name:
    ''' None is 0, TableCS1 is 1, and TableCS3 is 31. Appending new members keeps existing numbers,
    ''' while inserting in the middle shifts every later one.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlEnumAttribute("Table CS-3")> _
    TableCS3

    <Global.System.Xml.Serialization.XmlEnumAttribute("Table HA-6")> _
    TableHA6
End Enum

'''<summary>
'''Type-safe enum class for the schema enum CorrelationalForm
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"), _
 Global.System.SerializableAttribute(), _
 Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd"), _
 Global.System.Xml.Serialization.XmlRootAttribute(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd", IsNullable:=False)> _
Public Enum CorrelationalForm

    ''' <summary>
    ''' No member here has an XmlEnum attribute, so the XML must use these exact lowercase names,
    ''' such as "tableinterpolation". By declaration order exponential is 0 and hyperbolic is 5.
    ''' </summary>
    exponential

    polynomial

    logarithmic

    power

    tableinterpolation

    hyperbolic
End Enum

'''<summary>
'''Type-safe enum class for the schema enum InterpolationMethod
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("MaterialDatabaseCodeGeneration", "1.0.0.0"), _
 Global.System.SerializableAttribute(), _
 Global.System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd"), _
 Global.System.Xml.Serialization.XmlRootAttribute(Namespace:="http://tempuri.org/EVVOTIXStructuralMaterial_5.xsd", IsNullable:=False)> _
Public Enum InterpolationMethod

    ''' <summary>
    ''' linear is 0, the same number as COMExtension.InterpolationMethod.linear, but the two are
    ''' distinct types, so passing one where the other is expected needs an explicit conversion.
    ''' </summary>
    linear
End Enum
End Namespace
