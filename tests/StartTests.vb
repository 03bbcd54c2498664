''' <summary>
''' Checks what a freshly started Form1 shows, the names in the About dialog, and two public
''' helpers: substring counting and copying an embedded resource to a file.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartShowsTitleTodayAndThreeEmptyPriorities()
        Using f = Start()
            Assert.Equal("Test Planner", f.Text)
            ' The picker text is expected zero-padded, with spaces around the slashes.
            Assert.Equal(Now.ToString("MM / dd / yyyy"), f.DateTimePicker1.Text)
            Assert.Equal(3, f.grdTop3Priorities.Rows.Count)
            For Each row As DataGridViewRow In f.grdTop3Priorities.Rows
                ' VB's = treats Nothing as an empty string, so null and empty cells both pass.
                Assert.True(row.Cells(0).Value = "")
            Next
            Assert.Equal("", f.txtAdditionalNotes.Text)
        End Using
    End Sub

    <Fact>
    Sub AboutShowsTheNamesThatTheMenuHandsItAndOkClosesIt()
        Dim strShown As String = Nothing
        Using f = Start()
            ' The answer is queued before the click because the About form is expected to be shown
            ' modally.
            AnswerDialog(Sub(dlg)
                             Dim about = CType(dlg, frmAbout)
                             strShown = about.lblSoftwareName.Text & "|" & about.lblCompanyName.Text
                             about.btnOK.PerformClick()
                         End Sub)
            f.AboutToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("Test Planner|Test Company", strShown)
    End Sub

    <Fact>
    Sub GetStringOccurencesIgnoresCaseAndDoesNotOverlap()
        Using f As New Form1
            ' After a match the search resumes past it, so aa in aaa counts once.
            Assert.Equal(1, f.GetStringOccurences("aaa", "aa"))
            Assert.Equal(2, f.GetStringOccurences("Plan the PLAN", "plan"))
            Assert.Equal(0, f.GetStringOccurences("Plan", "note"))
        End Using
    End Sub

    <Fact>
    Sub ExtractFileFromResourceCopiesByteForByteOverAnOlderFile()
        Dim strFile = IO.Path.GetTempFileName()
        ' 100000 zero bytes fill the old file, so any bytes left past the copied data would break
        ' the byte comparison.
        IO.File.WriteAllBytes(strFile, New Byte(99999) {})
        Using f As New Form1, s = GetType(Form1).Assembly.GetManifestResourceStream("Daily_Planner.Form1.resources"), ms As New IO.MemoryStream
            s.CopyTo(ms)
            f.ExtractFileFromResource("Daily_Planner.Form1.resources", strFile)
            Assert.Equal(ms.ToArray(), IO.File.ReadAllBytes(strFile))
            ' A missing resource name is expected to throw NullReferenceException.
            Assert.Throws(Of NullReferenceException)(Sub() f.ExtractFileFromResource("Daily_Planner.None", strFile))
        End Using
    End Sub
End Class
