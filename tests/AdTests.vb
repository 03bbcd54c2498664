''' <summary>
''' Checks that the three ad flags in resources.resx decide which ad pictures show, how wide the
''' form is and where the main panel sits, and that clicking each ad runs its configured link.
''' </summary>
Public Class AdTests
    ''' <summary>
    ''' One row a branch of Form1_Load's layout; 0 is the designed width or top (Mono scales
    ''' the designed top to the font when the form shows, as the branch with all three ads keeps it).
    ''' </summary>
    <Theory>
    <InlineData(False, False, False, 728, 0, 30)>
    <InlineData(False, False, True, 763, 0, 0)>
    <InlineData(True, False, True, 934, 181, 0)>
    <InlineData(True, False, False, 919, 181, 50)>
    <InlineData(False, True, False, 928, 0, 50)>
    <InlineData(False, True, True, 933, 10, 0)>
    <InlineData(True, True, False, 0, 181, 50)>
    <InlineData(True, True, True, 0, 181, 0)>
    Sub LayoutFollowsTheAdFlags(blnLeft As Boolean, blnRight As Boolean, blnBottom As Boolean, intWidth As Integer, intPanelLeft As Integer, intPanelTop As Integer)
        ' A zero width stands for the width New Form1 has before it is shown, read from a fresh
        ' form.
        If intWidth = 0 Then
            Using f As New Form1
                intWidth = f.Width
            End Using
        End If
        ' A zero top stands for the top the panel keeps when all three ads show, which Start's
        ' defaults give.
        If intPanelTop = 0 Then
            Using f = Start()
                intPanelTop = f.pnlMain.Top
            End Using
        End If
        ' Start takes the flags as bottom, left, right, unlike this row's left, right, bottom
        ' order.
        Using f = Start(blnBottom, blnLeft, blnRight)
            Assert.Equal({blnLeft, blnRight, blnBottom}, {f.picLeftAd.Visible, f.picRightAd.Visible, f.picBottomAd.Visible})
            Assert.Equal(intWidth, f.Width)
            Assert.Equal(New Drawing.Point(intPanelLeft, intPanelTop), f.pnlMain.Location)
        End Using
    End Sub

    <Fact>
    Sub ClickingAnAdRunsItsLink()
        Using f = Start()
            For Each pic In {f.picBottomAd, f.picLeftAd, f.picRightAd}
                ' OnClick is protected, so reflection raises Click as a user's click would.
                CallPrivate(pic, "OnClick", EventArgs.Empty)
            Next
            For Each strAd In {"txtAdLink728x90", "txtAdLink160x600_LEFT", "txtAdLink160x600_RIGHT"}
                Dim strMark = strAd & ".clicked"
                ' The link runs as a separate process, so the marker is polled for up to about
                ' five seconds (50 tries of 100 ms).
                For i = 1 To 50
                    If IO.File.Exists(strMark) Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                Assert.True(IO.File.Exists(strMark), strAd)
            Next
        End Using
    End Sub
End Class
