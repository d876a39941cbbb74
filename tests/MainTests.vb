''' <summary>
''' Drives the window as the program opens it, over the registry that MONO_REGISTRY_PATH points at.
''' </summary>
Public Class MainTests
    ''' <summary>
    ''' Registry.SetValue and GetValue take the full key path with its hive name, so these constants
    ''' point the tests at the same keys the window reads and writes.
    ''' </summary>
    Const Taskband = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband"
    Const Mouse = "HKEY_CURRENT_USER\Control Panel\Mouse"

    ''' <summary>
    ''' Opens a new window; its Load event fills the controls from the registry.
    ''' </summary>
    Function ShowMain() As Main
        Dim frmMain As New Main
        frmMain.Show()
        Return frmMain
    End Function
    Function Find(ByVal frmMain As Main, ByVal Name As String) As Object
        ' Passing True searches nested containers too, and the first match is taken, so an unknown
        ' name throws here. The Object result is late-bound, which lets callers reach Text, Value,
        ' Links or PerformClick without casting.
        Return frmMain.Controls.Find(Name, True)(0)
    End Function
    ''' <summary>
    ''' Raises a control's event as the user's action would, through its protected On... method.
    ''' </summary>
    Sub Raise(ByVal ctl As Control, ByVal Method As String, ByVal e As EventArgs)
        ' Instance with NonPublic finds the protected On... method on the control's runtime type,
        ' so the control's handlers run as they would for real input.
        ctl.GetType().GetMethod(Method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctl, {e})
    End Sub
    ''' <summary>
    ''' Starts a process whose executable is named explorer.exe.
    ''' </summary>
    Function StartExplorer() As Diagnostics.Process
        ' A fresh directory named by a new Guid keeps File.Copy from failing on a file left by an
        ' earlier run.
        Dim strPath = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName, "explorer.exe")
        ' The copy keeps sleep's behaviour, but its file name is explorer.exe, which is the name a
        ' process listing built from MainModule.FileName reports.
        IO.File.Copy("/bin/sleep", strPath)
        ' With the argument 60, the process would run for a minute, so an exit within a test's
        ' 5000 ms wait means something else ended it.
        Return Diagnostics.Process.Start(strPath, "60")
    End Function

    <Fact>
    Sub Load_ShowsStoredValues()
        Registry.SetValue(Taskband, "MaxThumbSizePx", 300, RegistryValueKind.DWord)
        Registry.SetValue(Mouse, "ExtendedUIHoverTime", 1000, RegistryValueKind.DWord)
        Dim frmMain = ShowMain()
        Assert.Equal("300", Find(frmMain, "tbMaxSize").Text)
        Assert.Equal(300, Find(frmMain, "trkMaxSize").Value)
        Assert.Equal("1000", Find(frmMain, "tbDelayTime").Text)
        Assert.Equal(1000, Find(frmMain, "trkDelayTime").Value)
    End Sub

    <Fact>
    Sub Load_ShowsDefaultForZeroMissingValueAndMissingKey()
        ' Passing False means a key that is already absent raises no error.
        Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", False)
        Registry.CurrentUser.DeleteSubKeyTree("Control Panel\Mouse", False)
        ' A stored zero is expected to show the same default of 200 as a value that is missing.
        Registry.SetValue(Taskband, "MinThumbSizePx", 0, RegistryValueKind.DWord)
        Dim frmMain = ShowMain()
        Assert.Equal("200", Find(frmMain, "tbMinSize").Text)
        Assert.Equal("16", Find(frmMain, "tbXSpace").Text)
        Assert.Equal(16, Find(frmMain, "trkXSpace").Value)
        Assert.Equal("400", Find(frmMain, "tbDelayTime").Text)
        Assert.Equal(400, Find(frmMain, "trkDelayTime").Value)
    End Sub

    <Fact>
    Sub Load_ValueAboveMaximumLeavesTrackBarAsItWas()
        ' The designer leaves trkDelayTime at 0.
        Registry.SetValue(Mouse, "ExtendedUIHoverTime", 20000, RegistryValueKind.DWord)
        Dim frmMain = ShowMain()
        ' The box's text is not checked here, only that an out-of-range value leaves the track bar
        ' where it started.
        Assert.Equal(0, Find(frmMain, "trkDelayTime").Value)
    End Sub

    <Fact>
    Sub ApplyChanges_WritesBoxesAndEndsExplorer()
        Dim frmMain = ShowMain()
        Dim objExplorer = StartExplorer()
        Find(frmMain, "tbMaxSize").Text = "300"
        ' An empty box is expected to be stored as 0.
        Find(frmMain, "tbRightMargin").Text = ""
        Find(frmMain, "tbDelayTime").Text = "1000"
        Find(frmMain, "bApplyChanges").PerformClick()
        Assert.Equal(300, Registry.GetValue(Taskband, "MaxThumbSizePx", Nothing))
        Assert.Equal(0, Registry.GetValue(Taskband, "RightMarginPx", Nothing))
        Assert.Equal(1000, Registry.GetValue(Mouse, "ExtendedUIHoverTime", Nothing))
        ' WaitForExit returns False if the process is still running after 5000 ms.
        Assert.True(objExplorer.WaitForExit(5000))
    End Sub

    <Fact>
    Sub RestoreDefaults_WritesDefaultsEndsExplorerAndShowsThem()
        Registry.SetValue(Taskband, "MaxThumbSizePx", 300, RegistryValueKind.DWord)
        Registry.SetValue(Mouse, "ExtendedUIHoverTime", 1000, RegistryValueKind.DWord)
        Dim frmMain = ShowMain()
        Dim objExplorer = StartExplorer()
        Find(frmMain, "bRestoreDefaults").PerformClick()
        Assert.Equal(200, Registry.GetValue(Taskband, "MaxThumbSizePx", Nothing))
        Assert.Equal(200, Registry.GetValue(Taskband, "MinThumbSizePx", Nothing))
        ' All six spacing and margin values share the default of 16.
        For Each strName In {"ThumbSpacingXPx", "ThumbSpacingYPx", "TopMarginPx", "BottomMarginPx", "LeftMarginPx", "RightMarginPx"}
            Assert.Equal(16, Registry.GetValue(Taskband, strName, Nothing))
        Next
        Assert.Equal(400, Registry.GetValue(Mouse, "ExtendedUIHoverTime", Nothing))
        Assert.True(objExplorer.WaitForExit(5000))
        Assert.Equal("200", Find(frmMain, "tbMaxSize").Text)
        Assert.Equal("400", Find(frmMain, "tbDelayTime").Text)
    End Sub

    <Fact>
    Sub BoxAndTrackBar_MoveTogether()
        Dim frmMain = ShowMain()
        Find(frmMain, "trkXSpace").Value = 100
        ' Setting Value from code does not raise Scroll, so the event is raised by hand, while the
        ' box-to-bar direction below needs only the Text change.
        Raise(Find(frmMain, "trkXSpace"), "OnScroll", EventArgs.Empty)
        Assert.Equal("100", Find(frmMain, "tbXSpace").Text)
        Find(frmMain, "tbYSpace").Text = "50"
        Assert.Equal(50, Find(frmMain, "trkYSpace").Value)
    End Sub

    <Fact>
    Sub Box_ClampsAbove512AndKeepsTrackBarWhenEmpty()
        Dim frmMain = ShowMain()
        ' 999 is over the limit, so both the box and the bar are expected to hold 512, and then
        ' clearing the box leaves the bar at 512.
        Find(frmMain, "tbTopMargin").Text = "999"
        Assert.Equal("512", Find(frmMain, "tbTopMargin").Text)
        Assert.Equal(512, Find(frmMain, "trkTopMargin").Value)
        Find(frmMain, "tbTopMargin").Text = ""
        Assert.Equal(512, Find(frmMain, "trkTopMargin").Value)
    End Sub

    <Fact>
    Sub Boxes_TakeDigitsAndBackspaceOnly()
        Dim frmMain = ShowMain()
        ' ChrW(8) is backspace, and Handled staying False means the key is let through.
        For Each chKey In "09" & ChrW(8)
            Dim e As New KeyPressEventArgs(chKey)
            Raise(Find(frmMain, "tbMinSize"), "OnKeyPress", e)
            Assert.False(e.Handled)
        Next
        ' The characters '/' and ':' sit on either side of '0' to '9' in ASCII, so they test the
        ' edges of the accepted range.
        For Each chKey In "/:a "
            Dim e As New KeyPressEventArgs(chKey)
            Raise(Find(frmMain, "tbMinSize"), "OnKeyPress", e)
            Assert.True(e.Handled)
        Next
    End Sub

    <Fact>
    Sub Links_OpenTheirAddresses()
        Dim strLog = IO.Path.GetTempFileName()
        Dim strScript = IO.Path.GetTempFileName()
        IO.File.WriteAllText(strScript, "echo ""$1"" >> " & strLog & vbLf)
        ' BROWSER is set so the opener runs the script, which appends each address it receives to
        ' the log.
        Environment.SetEnvironmentVariable("BROWSER", "sh " & strScript)
        Dim frmMain = ShowMain()
        For Each strLink In {"lllDev", "lllPublisher"}
            Raise(Find(frmMain, strLink), "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Find(frmMain, strLink).Links(0)))
        Next
        Dim swWait = Diagnostics.Stopwatch.StartNew()
        ' The addresses are opened by separate processes, so the test polls every 100 ms for up to
        ' 10 seconds until both lines arrive.
        Do While IO.File.ReadAllLines(strLog).Length < 2 And swWait.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(100)
        Loop
        ' The lines are sorted first because the two processes can finish in either order.
        Assert.Equal({"http://www.developer.example", "http://www.publisher.example"}, IO.File.ReadAllLines(strLog).OrderBy(Function(strLine) strLine))
    End Sub

    <Fact>
    Sub Close_FadesOut()
        Dim frmMain = ShowMain()
        Dim swClose = Diagnostics.Stopwatch.StartNew()
        frmMain.Close()
        ' Close is expected to block for the fade, taking at least 450 ms.
        Assert.True(swClose.ElapsedMilliseconds >= 450)
        ' The precision of 2 compares the opacity after rounding both values to two decimal
        ' places.
        Assert.Equal(0.1, frmMain.Opacity, 2)
    End Sub
End Class
