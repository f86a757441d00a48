' Stand-in for Microsoft Access, a host program that is not rebuilt here: it holds only what the
' form calls, and each call writes one line to standard output that says what Access was asked.
Imports System.Runtime.InteropServices

Namespace Access

    Public Enum AcView
        acViewNormal = 0
        acViewPreview = 2
    End Enum

    <ProgId("Access.Application")>
    Public Class Application
        Public ReadOnly DoCmd As New DoCmd()

        Public Sub OpenCurrentDatabase(ByVal filepath As String)
            Console.WriteLine("Access: open database " & filepath)
        End Sub

        Public WriteOnly Property Visible As Boolean
            Set(ByVal value As Boolean)
                Console.WriteLine("Access: visible " & value)
            End Set
        End Property

        Public Sub Quit()
            Console.WriteLine("Access: quit")
        End Sub
    End Class

    Public Class DoCmd
        Public Sub OpenReport(ByVal ReportName As String, ByVal View As AcView, ByVal OpenArgs As Object)
            Console.WriteLine("Access: open report " & ReportName & ", view " & View.ToString() & ", OpenArgs " & OpenArgs.ToString())
        End Sub
    End Class

End Namespace
