Imports System
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Forms
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports MaterialDatabaseAccess.XsdCode
Imports MaterialDatabaseAccess.DatabaseViewCode

Namespace MaterialPropertiesExplorerFormCode
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MaterialPropertiesExplorerForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs if disposing the component
        ' container throws. Without it, the form's window handle and child controls would not be
        ' released when a component fails to dispose.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then, so the container is disposed only on an explicit Dispose.
            ' The container field may be Nothing, which the check allows for.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call comes last so that components owned by this form are released before
            ' the form tears down its own handle and controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'strongly-typed database class used to access values


    'background worker used to build/rebuild tree in background thread

    'marker to store duration of tree building
    Dim TreeNodeBuildDuration As TimeSpan

    'encapsulates access to the database for all 'explore' and 'compare' tabs
    Dim DBView As DatabaseView

    'boolean used to decide if events are active

End Class

End Namespace
