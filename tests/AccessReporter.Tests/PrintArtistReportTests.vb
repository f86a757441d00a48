Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test builds its own form and reaches its controls by name, so renaming chkPreview,
''' cmdRunReport or cboArtist on the form makes these lookups return Nothing and the test fail.
''' </summary>
Public Class PrintArtistReportTests

    ' Opens the form as Main does, clicks Run Report with Preview set as given, and returns what
    ' the Access stand-in was asked.
    Private Shared Function RunReport(ByVal preview As Boolean) As String
        Using form As New AccessReporter.PrintArtistReport()
            ' Show raises the form's Load event before any control is read or clicked.
            form.Show()
            CType(form.Controls("chkPreview"), CheckBox).Checked = preview
            Dim output As New StringWriter()
            Dim standardOutput As TextWriter = Console.Out
            ' Output is captured only around the click, so anything written while the form loads
            ' stays out of the returned text.
            Console.SetOut(output)
            Try
                CType(form.Controls("cmdRunReport"), Button).PerformClick()
            Finally
                ' Restoring in Finally keeps later tests writing to the real console even when the
                ' click throws.
                Console.SetOut(standardOutput)
            End Try
            Return output.ToString()
        End Using
    End Function

    <Fact>
    Public Sub LoadListsTheArtistsByNameWithTheirIdAsValue()
        Using form As New AccessReporter.PrintArtistReport()
            form.Show()
            Dim artist As ComboBox = CType(form.Controls("cboArtist"), ComboBox)
            Dim names As New List(Of String)
            For Each item As Object In artist.Items
                names.Add(artist.GetItemText(item))
            Next
            Assert.Equal({"Billie Holiday", "John Coltrane", "Miles Davis"}, names)
            ' The selected id, 2, is the OpenArgs value both report tests expect.
            Assert.Equal(2L, CLng(artist.SelectedValue))
        End Using
    End Sub

    <Fact>
    Public Sub RunReportWithPreviewShowsThePickedArtistsReport()
        Dim asked As String = RunReport(True)
        Assert.Contains("open database " & Path.GetFullPath("17-06.mdb"), asked)
        Assert.Contains("open report rptArtist, view acViewPreview, OpenArgs 2", asked)
        Assert.Contains("visible True", asked)
        ' With preview on, Access must stay open, so no quit line may appear.
        Assert.DoesNotContain("quit", asked)
    End Sub

    <Fact>
    Public Sub RunReportWithoutPreviewPrintsItAndQuits()
        Dim asked As String = RunReport(False)
        Assert.Contains("open report rptArtist, view acViewNormal, OpenArgs 2", asked)
        Assert.Contains("quit", asked)
        ' Without preview the report is printed and Access is never made visible.
        Assert.DoesNotContain("visible", asked)
    End Sub

End Class
