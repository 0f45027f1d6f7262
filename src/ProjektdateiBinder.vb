Imports System.Runtime.Serialization

''' <summary>
''' Lässt beim Laden einer Projektdatei (*.eda) nur die Typen zu, die ein gespeichertes Projekt
''' enthält: das Projekt (LoanClass.Loan) und sein Objektbild (Bitmap). Jeder andere Typ wird
''' abgewiesen, bevor ein Objekt davon entsteht.
''' </summary>
Public Class ProjektdateiBinder
    Inherits SerializationBinder

    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        If typeName = GetType(LoanClass.Loan).FullName Then Return GetType(LoanClass.Loan)
        If typeName = GetType(Bitmap).FullName Then Return GetType(Bitmap)
        Throw New SerializationException("Der Typ " & typeName & " gehört nicht in eine Projektdatei.")
    End Function

End Class
