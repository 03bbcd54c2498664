''' <summary>
''' Fills Form1's grids, date and notes, saves through the Save dialog and checks the text file's
''' layout: trimmed entries, dashed headings and blank lines between sections.
''' </summary>
Public Class SaveTests
    ''' <summary>
    ''' Clicks SAVE, answers the Save dialog with a new file and returns its text.
    ''' </summary>
    Function Save(f As Form1) As String
        ' The current directory is the temporary folder that Start made.
        Dim strFile = IO.Path.Combine(Environment.CurrentDirectory, "plan.txt")
        Dim strProposed As String = Nothing
        AnswerDialog(Sub(dlg)
                         For Each c As Control In dlg.Controls
                             ' The combo box ending in .txt holds the proposed file name; it is
                             ' recorded and then replaced with a full path.
                             If TypeOf c Is ComboBox AndAlso c.Text.EndsWith(".txt") Then
                                 strProposed = c.Text
                                 c.Text = strFile
                             End If
                         Next
                         dlg.AcceptButton.PerformClick()
                     End Sub)
        Try
            ' The click blocks until the timer set up above answers the dialog.
            f.btnSave.PerformClick()
        Catch ex As ComponentModel.Win32Exception
            ' Mono cannot hand the saved file to a viewer (README).
        End Try
        ' The proposed name follows the clock, not the picker, as unpadded month-day-year: month
        ' 3, day 7 of year Y gives 3-7-Y.txt.
        Assert.Equal(Now.Month & "-" & Now.Day & "-" & Now.Year & ".txt", strProposed)
        Return IO.File.ReadAllText(strFile)
    End Function

    <Fact>
    Sub SaveWritesTheDaysPlan()
        Using f = Start()
            ' Row 0 stays empty and is left out of the expected text, while padded entries come
            ' back trimmed.
            f.grdTop3Priorities.Rows(1).Cells(0).Value = " Call the bank "
            f.grdTop3Priorities.Rows(2).Cells(0).Value = "Write report"
            f.grdOtherToDos.Rows.Add(" Buy milk")
            f.grdOtherToDos.Rows.Add("Walk dog ")
            f.DateTimePicker1.Value = New Date(2025, 3, 7)
            f.txtAdditionalNotes.Text = "  Keys are in the drawer  "
            Assert.Equal(String.Join(vbCrLf, "------------", "Test Planner", "------------", "",
                                     "Today's Date", "------------", "3/7/2025", "",
                                     "Top 3 Priorities", "----------------", "Call the bank", "Write report", "",
                                     "Other To Do's", "-------------", "Buy milk", "Walk dog", "",
                                     "Additional Notes", "----------------", "Keys are in the drawer"), Save(f))
        End Using
    End Sub

    <Fact>
    Sub WhitespaceOnlyToDoWritesAnEmptyLine()
        Using f = Start()
            ' A whitespace-only entry trims to nothing yet still writes an empty line, so two line
            ' breaks follow the dashes.
            f.grdOtherToDos.Rows.Add("   ")
            f.grdOtherToDos.Rows.Add("Walk dog")
            Assert.Contains("-------------" & vbCrLf & vbCrLf & "Walk dog" & vbCrLf & vbCrLf & "Additional", Save(f))
        End Using
    End Sub
End Class
