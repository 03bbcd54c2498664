Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the real Form1 as the program does, from a folder holding a resources.resx that the test writes.
''' </summary>
Module Planner
    ''' <summary>
    ''' Tests delete this file so that each start loads no entries saved by an earlier test.
    ''' </summary>
    Public ReadOnly strSettingsFile As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "/Daily Planner/Settings.resx"

    Function Start(Optional blnBottomAd As Boolean = True, Optional blnLeftAd As Boolean = True, Optional blnRightAd As Boolean = True) As Form1
        Dim strFolder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(strFolder)
        ' The relative paths below, such as resources.resx and the scripts, resolve against this
        ' fresh temporary folder.
        Environment.CurrentDirectory = strFolder
        IO.File.Delete(strSettingsFile)
        Using rw As New Resources.ResXResourceWriter("resources.resx")
            rw.AddResource("txtName", "Test Planner")
            rw.AddResource("txtCompanyName", "Test Company")
            rw.AddResource("chkInsertBottomAd", blnBottomAd)
            rw.AddResource("chkInsertLeftAd", blnLeftAd)
            rw.AddResource("chkInsertRightAd", blnRightAd)
            For Each strAd In {"txtAdLink728x90", "txtAdLink160x600_LEFT", "txtAdLink160x600_RIGHT"}
                ' Each link is a script that leaves a file named after its key.
                IO.File.WriteAllText(strAd, "#!/bin/sh" & vbLf & "touch '" & strFolder & "/" & strAd & ".clicked'" & vbLf)
                ' chmod makes the script executable so it can run as the link, and waiting ensures
                ' that is done before the form starts.
                Diagnostics.Process.Start("chmod", "+x " & strAd).WaitForExit()
                rw.AddResource(strAd, strFolder & "/" & strAd)
            Next
            ' Blank bitmaps sized 728 by 90 and 160 by 600 fill the three ad image resources.
            rw.AddResource("bottom_png", New Drawing.Bitmap(728, 90))
            rw.AddResource("left_png", New Drawing.Bitmap(160, 600))
            rw.AddResource("right_png", New Drawing.Bitmap(160, 600))
        End Using
        ' The writer's Using block ends first, so resources.resx is fully written before Form1
        ' starts.
        Dim f As New Form1
        ' Show, not ShowDialog, runs Load and returns, so the test can go on to work the form.
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Hands the next modal dialog to answer, from a timer that ticks while ShowDialog waits.
    ''' </summary>
    Sub AnswerDialog(answer As Action(Of Form))
        ' ShowDialog blocks the caller, so this UI timer has to be started beforehand; it keeps
        ' ticking inside the dialog's message loop.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each frm As Form In Application.OpenForms
                                   If frm.Modal Then
                                       ' Stopping before answering makes the callback run only
                                       ' once, for the first modal form found.
                                       t.Stop()
                                       answer(frm)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Sub CallPrivate(obj As Object, strName As String, ParamArray args() As Object)
        ' Instance and NonPublic let tests call private or protected members, such as SaveSettings
        ' and OnClick.
        obj.GetType().GetMethod(strName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(obj, args)
    End Sub
End Module
