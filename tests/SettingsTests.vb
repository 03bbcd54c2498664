''' <summary>
''' Saves entries through Form1's private SaveSettings, then checks that a second Form1 loads them
''' back from the shared settings file.
''' </summary>
Public Class SettingsTests
    <Fact>
    Sub EntriesSavedAtClosingAreBackAtTheNextLoad()
        Using f = Start()
            f.grdTop3Priorities.Rows(0).Cells(0).Value = "Call the bank"
            f.grdTop3Priorities.Rows(2).Cells(0).Value = "Write report"
            f.grdOtherToDos.Rows.Add("Buy milk")
            f.grdOtherToDos.Rows.Add("Walk dog")
            f.txtAdditionalNotes.Text = "first note" & vbLf & "second note"
            CallPrivate(f, "SaveSettings")
        End Using
        Try
            ' This uses New Form1 rather than Start, so the settings file and the folder's
            ' resources.resx stay in place.
            Using f As New Form1
                f.Show()
                Assert.Equal("Call the bank", f.grdTop3Priorities.Rows(0).Cells(0).Value)
                Assert.Null(f.grdTop3Priorities.Rows(1).Cells(0).Value)
                Assert.Equal("Write report", f.grdTop3Priorities.Rows(2).Cells(0).Value)
                Dim lstToDos As New List(Of String)
                For Each row As DataGridViewRow In f.grdOtherToDos.Rows
                    ' VB's <> treats Nothing as an empty string, so empty rows such as the new-row
                    ' line are skipped.
                    If row.Cells(0).Value <> "" Then lstToDos.Add(row.Cells(0).Value)
                Next
                Assert.Equal({"Buy milk", "Walk dog"}, lstToDos)
                Assert.Equal("first note" & vbLf & "second note", f.txtAdditionalNotes.Text)
                Assert.Equal(Today, f.DateTimePicker1.Value.Date)
            End Using
        Finally
            ' Deleting the file in Finally keeps later tests from loading these entries even when
            ' an assertion fails.
            IO.File.Delete(strSettingsFile)
        End Try
    End Sub
End Class
