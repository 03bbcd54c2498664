' Runs a daily planner window that takes its title, company name and optional ad images from a
' resources.resx file in the current directory, then sizes the form around whichever ads are
' turned on. At load it restores the user's priorities, to-dos and notes from Settings.resx in a
' shared application-data folder, and on closing it writes them back before calling KillApp. The
' Save button turns the same data into a plain-text report with dashed headings, writes it through
' WriteToFile and opens it. Saving and restoring depend on strProgramDataFolder being set, and on
' the priorities grid having its three rows, before RestoreSettings runs.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' True when one fixed development folder exists on this machine; it is set at load.
    ''' </summary>
    Dim blnZalnezoMachine As Boolean
    ''' <summary>
    ''' Each link is read from the resx at load and opened by the click handler of the matching
    ''' picture box; a missing key leaves it Nothing.
    ''' </summary>
    Dim strGLOBAL_BottomAdLink, strGLOBAL_LeftAdLink, strGLOBAL_RightAdLink As String
    Dim strCompanyName As String
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ''CUSTOMIZE EACH APP''''''''''''''''''''''''''''''''''''''''''''''''

        Dim strAppName As String
        Dim blnIncludeBottomAd, blnIncludeLeftAd, blnIncludeRightAd As Boolean

        ''CUSTOMIZE EACH APP''''''''''''''''''''''''''''''''''''''''''''''''

        strProgramDataFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) + "\Daily Planner"
        ' Creating the folder here lets SaveSettings write Settings.resx on close without a
        ' missing-directory error.
        If Not Directory.Exists(strProgramDataFolder) Then
            Directory.CreateDirectory(strProgramDataFolder)
        End If

        ''CUSTOMIZE EACH APP''''''''''''''''''''''''''''''''''''''''''''''''

        blnZalnezoMachine = Directory.Exists("C:\Users\zalnezo\Documents\Visual Studio 2019\Projects\RALVINEX en JALVAZO")

        ''CUSTOMIZE EACH APP''''''''''''''''''''''''''''''''''''''''''''''''

        Dim rs As Resources.ResXResourceSet

        ' The relative path resolves against the current directory, not the exe folder.
        If File.Exists("resources.resx") Then
            rs = New Resources.ResXResourceSet("resources.resx")
            strAppName = rs.GetString("txtName")
            strCompanyName = rs.GetString("txtCompanyName")
            ' GetObject returns Object, and VB converts it to Boolean; a missing key gives
            ' Nothing, which becomes False, so that ad stays hidden.
            blnIncludeBottomAd = rs.GetObject("chkInsertBottomAd")
            strGLOBAL_BottomAdLink = rs.GetString("txtAdLink728x90")
            blnIncludeLeftAd = rs.GetObject("chkInsertLeftAd")
            blnIncludeRightAd = rs.GetObject("chkInsertRightAd")
            strGLOBAL_LeftAdLink = rs.GetString("txtAdLink160x600_LEFT")
            strGLOBAL_RightAdLink = rs.GetString("txtAdLink160x600_RIGHT")

            Me.Text = strAppName
        Else
            MsgBox("Required RESX file is missing. The software will close.", vbOKOnly, "Error")
            KillApp()
        End If

        If blnIncludeBottomAd = True Then
            Me.picBottomAd.Visible = True
            ' The True argument makes the resource-key lookup ignore case.
            Me.picBottomAd.Image = rs.GetObject("bottom_png", True)
        Else
            Me.picBottomAd.Visible = False
        End If
        If blnIncludeLeftAd = True Then
            Me.picLeftAd.Visible = True
            Me.picLeftAd.Image = rs.GetObject("left_png", True)
        Else
            Me.picLeftAd.Visible = False
        End If
        If blnIncludeRightAd = True Then
            Me.picRightAd.Visible = True
            Me.picRightAd.Image = rs.GetObject("right_png", True)
        Else
            Me.picRightAd.Visible = False
        End If

        ''CUSTOMIZE EACH APP''''''''''''''''''''''''''''''''''''''''''''''''

        ''''''''DON'T NEED TO CUSTOMIZE BELOW LINE'''''''''''

        If blnIncludeLeftAd = False And blnIncludeRightAd = False And blnIncludeBottomAd = False Then
            pnlMain.Top = 30
            pnlMain.Left = 0
            Me.Width = pnlMain.Width
            Me.Height = pnlMain.Height + 75
        ElseIf blnIncludeLeftAd = False And blnIncludeRightAd = False And blnIncludeBottomAd = True Then
            pnlMain.Left = 0
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 35
        ElseIf blnIncludeLeftAd = True And blnIncludeRightAd = False And blnIncludeBottomAd = True Then
            ' With left and bottom ads only, the form is cut just past where the right ad column
            ' begins, so that column is not shown.
            Me.Width = picRightAd.Left + 15
        ElseIf blnIncludeLeftAd = True And blnIncludeRightAd = False And blnIncludeBottomAd = False Then
            pnlMain.Top = 50
            Me.Width = picRightAd.Left
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50
        ElseIf blnIncludeLeftAd = False And blnIncludeRightAd = True And blnIncludeBottomAd = False Then
            pnlMain.Top = 50
            pnlMain.Left = 0
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 15
            Me.Width = pnlMain.Width + 15 + picRightAd.Width + 15 + 10
            ' The height takes its vertical reference from the left ad's designer position, even
            ' though that ad is hidden in this case.
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50
        ElseIf blnIncludeLeftAd = False And blnIncludeRightAd = True And blnIncludeBottomAd = True Then
            pnlMain.Left = 10
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 10
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 15 + picRightAd.Width + 15 + 15
        ElseIf blnIncludeLeftAd = True And blnIncludeRightAd = True And blnIncludeBottomAd = False Then
            pnlMain.Top = 50
        Else  'blnIncludeLeftAd = True And blnIncludeRightAd = true And blnIncludeBottomAd = true
            'original size and positions remain
        End If

        ''''''''DON'T NEED TO CUSTOMIZE ABOVE LINES'''''''''''

        DateTimePicker1.CustomFormat = "MM / dd / yyyy"
        DateTimePicker1.Value = Now()


        ' Adds three empty rows at index 0; SaveSettings, RestoreSettings and the report all read
        ' rows 0 to 2, so this must come before RestoreSettings.
        grdTop3Priorities.Rows.Insert(0, 3)


        RestoreSettings()
        txtDummy.Focus()
    End Sub

    Private Sub SaveSettings()
        Dim intCount As Integer
        Using rw As New Resources.ResXResourceWriter(strProgramDataFolder + "\Settings.resx")
            ' Empty cells are left out: they come back as Nothing.
            For x = 0 To 2
                ' VB treats a Nothing cell value as equal to "", so never-edited cells are skipped
                ' as well.
                If grdTop3Priorities.Rows(x).Cells(0).Value <> "" Then
                    rw.AddResource("Priority" & x, grdTop3Priorities.Rows(x).Cells(0).Value)
                End If
            Next
            For x = 0 To grdOtherToDos.Rows.Count - 1
                ' The grid's new-row placeholder has a Nothing value and is skipped here.
                If grdOtherToDos.Rows(x).Cells(0).Value <> "" Then
                    rw.AddResource("ToDo" & intCount, grdOtherToDos.Rows(x).Cells(0).Value)
                    intCount += 1
                End If
            Next
            ' Notes are written even when empty, so a restore can clear the box.
            rw.AddResource("Notes", txtAdditionalNotes.Text)
        End Using
    End Sub

    Private Sub RestoreSettings()
        Dim intCount As Integer
        ' Without a saved file the grids keep their empty rows and the notes stay blank.
        If File.Exists(strProgramDataFolder + "\Settings.resx") Then
            Using rs As New Resources.ResXResourceSet(strProgramDataFolder + "\Settings.resx")
                For x = 0 To 2
                    ' GetString returns Nothing for a key that was not saved, which leaves that
                    ' priority blank.
                    grdTop3Priorities.Rows(x).Cells(0).Value = rs.GetString("Priority" & x)
                Next
                ' Mono's grid is already editing its first cell: show it the restored value.
                grdTop3Priorities.RefreshEdit()
                Do While rs.GetString("ToDo" & intCount) IsNot Nothing
                    grdOtherToDos.Rows.Add(rs.GetString("ToDo" & intCount))
                    intCount += 1
                Loop
                txtAdditionalNotes.Text = rs.GetString("Notes")
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Builds the whole report as one string in a fixed section order (title, date, priorities,
    ''' to-dos, notes), then writes it to the chosen file and opens it.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim strData As String
        Dim intIndex As Integer

        With SaveFileDialog1
            .DefaultExt = "*.txt"
            .Filter = "Text Files|*.txt"
            ' The month and day are not zero-padded: month 3 and day 7 give a name that starts
            ' with "3-7-".
            .FileName = Now.Month & "-" & Now.Day & "-" & Now.Year & ".txt"
        End With


        ' Any result other than Cancel goes ahead and uses the chosen FileName.
        If SaveFileDialog1.ShowDialog <> DialogResult.Cancel Then
            strData = ""
            ' Each underline has one dash per character of the title: a 10-character title gets 10
            ' dashes above and below it.
            For intIndex = 0 To Len(Me.Text) - 1
                strData = strData + "-"
            Next
            strData = strData + vbCrLf + Me.Text + vbCrLf
            For intIndex = 0 To Len(Me.Text) - 1
                strData = strData + "-"
            Next


            strData = strData + vbCrLf + vbCrLf & "Today's Date" & vbCrLf & "------------" + vbCrLf + UCase(DateTimePicker1.Value.ToString("M/d/yyyy"))

            strData += vbCrLf + vbCrLf


            strData += "Top 3 Priorities" + vbCrLf
            strData += "----------------" + vbCrLf

            ' The grid always has exactly three rows (inserted at load, and users cannot add
            ' rows). An empty cell's Value is Nothing, or "" once Mono's grid has ended an edit on
            ' it (it edits the first cell from the start); either way that line is dropped.
            For x = 0 To 2
                Try
                    If grdTop3Priorities.Rows(x).Cells(0).Value = "" Then
                        Continue For
                    End If
                    ' Each entry is trimmed and goes on its own line; an exception on a row skips
                    ' only that row.
                    strData += grdTop3Priorities.Rows(x).Cells(0).Value.trim() & vbCrLf
                Catch ex As Exception

                End Try
            Next
            strData += vbCrLf

            strData += "Other To Do's" + vbCrLf
            strData += "-------------" + vbCrLf

            ' The row count includes the grid's new-row placeholder, which the empty check skips.
            For x = 0 To grdOtherToDos.Rows.Count - 1
                Try
                    If grdOtherToDos.Rows(x).Cells(0).Value = "" Then
                        Continue For
                    End If
                    strData += grdOtherToDos.Rows(x).Cells(0).Value.trim() & vbCrLf
                Catch ex As Exception

                End Try
            Next
            strData += vbCrLf

            strData += "Additional Notes" + vbCrLf
            strData += "----------------" + vbCrLf

            ' Notes end the report with no trailing line break.
            strData = strData + txtAdditionalNotes.Text.Trim

            WriteToFile(SaveFileDialog1.FileName, False, strData)

            ' The shell opens the saved file with its associated program.
            System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
        End If
    End Sub
    ''' <summary>
    ''' Returns the English name for 1 to 12; any other number never assigns the result, so the
    ''' function returns Nothing.
    ''' </summary>
    Private Function GetMonthName(intMonthNum As Integer) As String


        Select Case intMonthNum
            Case 1
                GetMonthName = "January"
            Case 2
                GetMonthName = "February"
            Case 3
                GetMonthName = "March"
            Case 4
                GetMonthName = "April"
            Case 5
                GetMonthName = "May"
            Case 6
                GetMonthName = "June"
            Case 7
                GetMonthName = "July"
            Case 8
                GetMonthName = "August"
            Case 9
                GetMonthName = "September"
            Case 10
                GetMonthName = "October"
            Case 11
                GetMonthName = "November"
            Case 12
                GetMonthName = "December"
        End Select

    End Function

    ''' <summary>
    ''' Counts matches without regard to case and without overlap, because each search resumes after
    ''' the previous match. For "aaaa" and "aa" it finds matches at 0 and 2, then -1, and returns 2.
    ''' </summary>
    Function GetStringOccurences(ByVal sInputStr As String, ByVal sSrchString As String) As Integer
        Dim intCount As Integer
        Dim intLastPos As Integer
        Do
            intLastPos = LCase(sInputStr).IndexOf(LCase(sSrchString), intLastPos)
            If intLastPos <> -1 Then
                intCount += 1
                intLastPos += sSrchString.Length
            End If
        Loop While intLastPos <> -1
        Return intCount
    End Function

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Settings are written before KillApp, so the current entries are saved before the
        ' application ends.
        SaveSettings()
        KillApp()
    End Sub

    Private Sub PicLeftAd_Click(sender As Object, e As EventArgs) Handles picLeftAd.Click
        ' The shell opens the link with whatever program handles it by default.
        Diagnostics.Process.Start(strGLOBAL_LeftAdLink)
    End Sub

    Private Sub PicBottomAd_Click(sender As Object, e As EventArgs) Handles picBottomAd.Click
        Diagnostics.Process.Start(strGLOBAL_BottomAdLink)
    End Sub

    Private Sub PicRightAd_Click(sender As Object, e As EventArgs) Handles picRightAd.Click
        Diagnostics.Process.Start(strGLOBAL_RightAdLink)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim objAbout As New frmAbout
        ' Both fields are set before ShowDialog, so the modal About box can show them.
        objAbout.strCompanyName = strCompanyName
        objAbout.strSoftwareName = Me.Text
        objAbout.ShowDialog()
    End Sub

    Public Sub ExtractFileFromResource(resourceName As String, strDestinationFilename As String)

        ' resourceName must be the full manifest name; an unknown name gives no stream, and then
        ' the copy fails.
        Using s As Stream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(resourceName)
            ' FileMode.Create replaces any existing file at the destination.
            Using fs As New FileStream(strDestinationFilename, FileMode.Create, FileAccess.Write)
                s.CopyTo(fs)
            End Using
        End Using

    End Sub
    Private Sub ExampleToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Opens Example.txt from the application-data folder with its associated program.
        Diagnostics.Process.Start(strProgramDataFolder + "\Example.txt")
    End Sub
End Class
