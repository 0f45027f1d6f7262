' Partial Mainform code that builds the form through the designer's InitializeComponent, releases
' its components on disposal, and holds shared fields for configuration and defaults.
Imports Energieprofil.LoanClass
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Math
Imports System.ComponentModel
Imports System.Drawing.Printing
Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private myStartkonfig As New Loan
    Public myProjektkonfig As New Loan
    Private strProgName As String = "Energieprofil"
    ''' <summary>
    ''' Resolved once when the form object is created, and typed Object even though GetFolderPath
    ''' returns a String.
    ''' </summary>
    Public meineDokumente As Object = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    Public Erzeugerbaujahr_s As String = "1111"
    Public Erzeugerbaujahr_s_mod As String = "1111"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only during an explicit dispose, and only when the container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base Form still frees its own resources if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
