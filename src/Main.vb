' Lets the user view and edit taskbar thumbnail sizes, spacing and margins, plus the mouse hover
' delay, all stored as DWORD values in the current user's registry. On load, RegGetCur reads each
' value into a paired trackbar and text box, using fixed defaults when a read compares equal to 0.
' The Scroll and TextChanged handlers keep each pair in step. Apply writes the text boxes back
' through RegSet, Restore writes the defaults, and both then end explorer.exe through WMI.
Imports Microsoft.Win32

Public Class Main
#Region "Variables"
    ''' <summary>
    ''' Written by RegGet and read by RegGetCur straight after each call. The RegSet parameter of
    ''' the same name shadows it, so RegSet never touches this field.
    ''' </summary>
    Private DWORDValue As Integer
#End Region
    Sub ReExplorer()

        ' Binds to the local WMI service and lists every running process. Each one whose name
        ' matches explorer.exe, compared case-insensitively through UCase, is terminated, so every
        ' shell instance is ended and not just the first.
        Dim objWMIService = GetObject("winmgmts://.")
        Dim objItems = objWMIService.ExecQuery("Select * from win32_Process")
        For Each objItem In objItems

            If UCase(objItem.Name) = UCase("explorer.exe") Then objItem.Terminate()

        Next
    End Sub
    ''' <summary>
    ''' Writes one named value as a DWORD under the Taskband key of the current user.
    ''' Registry.SetValue creates that key if it does not yet exist.
    ''' </summary>
    Sub RegSet(ByVal DWORD As String, ByVal DWORDValue As Integer)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", DWORD, DWORDValue, RegistryValueKind.DWord)
    End Sub
    Sub RegGet(ByVal DWORD As String)
        ' When the name is absent, GetValue returns the "" default given here. That result is
        ' converted implicitly into the Integer field.
        DWORDValue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", DWORD, "")
    End Sub

    Sub RegGetCur()
        ' A failed read or an out-of-range trackbar assignment skips to the next statement, so one
        ' bad value does not stop the remaining controls from loading.
        On Error Resume Next
        ' Each setting follows the same pattern: a stored 0 loads the default shown here (200 for
        ' the sizes, 16 for spacing and margins), and any other value is read again through RegGet
        ' and copied to both controls.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", "MaxThumbSizePx", "") = 0 Then
            trkMaxSize.Value = 200
            tbMaxSize.Text = 200
        Else
            RegGet("MaxThumbSizePx")
            trkMaxSize.Value = DWORDValue
            tbMaxSize.Text = DWORDValue
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", "MinThumbSizePx", "") = 0 Then
            trkMinSize.Value = 200
            tbMinSize.Text = 200
        Else
            RegGet("MinThumbSizePx")
            trkMinSize.Value = DWORDValue
            tbMinSize.Text = DWORDValue
        End If

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", "ThumbSpacingXPx", "") = 0 Then
            trkXSpace.Value = 16
            tbXSpace.Text = 16
        Else
            RegGet("ThumbSpacingXPx")
            trkXSpace.Value = DWORDValue
            tbXSpace.Text = DWORDValue
        End If

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", "ThumbSpacingYPx", "") = 0 Then
            trkYSpace.Value = 16
            tbYSpace.Text = 16
        Else
            RegGet("ThumbSpacingYPx")
            trkYSpace.Value = DWORDValue
            tbYSpace.Text = DWORDValue
        End If

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", "TopMarginPx", "") = 0 Then
            trkTopMargin.Value = 16
            tbTopMargin.Text = 16
        Else
            RegGet("TopMarginPx")
            trkTopMargin.Value = DWORDValue
            tbTopMargin.Text = DWORDValue
        End If

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", "BottomMarginPx", "") = 0 Then
            trkBottomMargin.Value = 16
            tbBottomMargin.Text = 16
        Else
            RegGet("BottomMarginPx")
            trkBottomMargin.Value = DWORDValue
            tbBottomMargin.Text = DWORDValue
        End If

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", "LeftMarginPx", "") = 0 Then
            trkLeftMargin.Value = 16
            tbLeftMargin.Text = 16
        Else
            RegGet("LeftMarginPx")
            trkLeftMargin.Value = DWORDValue
            tbLeftMargin.Text = DWORDValue
        End If

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Taskband", "RightMarginPx", "") = 0 Then
            trkRightMargin.Value = 16
            tbRightMargin.Text = 16
        Else
            RegGet("RightMarginPx")
            trkRightMargin.Value = DWORDValue
            tbRightMargin.Text = DWORDValue
        End If


        ' The hover delay lives under the Mouse key, not Taskband, so it is read directly rather
        ' than through RegGet. Its default is 400.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "ExtendedUIHoverTime", "") = 0 Then
            trkDelayTime.Value = 400
            tbDelayTime.Text = 400
        Else
            DWORDValue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "ExtendedUIHoverTime", "")
            trkDelayTime.Value = DWORDValue
            tbDelayTime.Text = DWORDValue
        End If

    End Sub
    Private Sub bApplyChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bApplyChanges.Click

        ' Val takes the leading digits of the text and gives 0 for an empty box, so "" is stored
        ' as 0, which RegGetCur later shows as the default.
        RegSet("MaxThumbSizePx", Val(tbMaxSize.Text))
        RegSet("MinThumbSizePx", Val(tbMinSize.Text))

        RegSet("ThumbSpacingXPx", Val(tbXSpace.Text))
        RegSet("ThumbSpacingYPx", Val(tbYSpace.Text))

        RegSet("TopMarginPx", Val(tbTopMargin.Text))
        RegSet("BottomMarginPx", Val(tbBottomMargin.Text))
        RegSet("LeftMarginPx", Val(tbLeftMargin.Text))
        RegSet("RightMarginPx", Val(tbRightMargin.Text))

        ' Uses a direct SetValue because this value belongs to the Mouse key, which RegSet does
        ' not address.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "ExtendedUIHoverTime", Val(tbDelayTime.Text), RegistryValueKind.DWord)

        ' The restart runs only after all nine values are written, so the new shell sees the whole
        ' set.
        ReExplorer()

    End Sub
    Private Sub bRestoreDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bRestoreDefaults.Click

        ' Same defaults that RegGetCur falls back to when a value reads as 0.
        RegSet("MaxThumbSizePx", 200)
        RegSet("MinThumbSizePx", 200)

        RegSet("ThumbSpacingXPx", 16)
        RegSet("ThumbSpacingYPx", 16)

        RegSet("TopMarginPx", 16)
        RegSet("BottomMarginPx", 16)
        RegSet("LeftMarginPx", 16)
        RegSet("RightMarginPx", 16)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "ExtendedUIHoverTime", 400, RegistryValueKind.DWord)

        ReExplorer()
        ' Reloads the controls from the registry after the write, so the form shows the values
        ' just stored.
        RegGetCur()

    End Sub
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any major version below 6 shows the message and closes the form before RegGetCur runs.
        If Environment.OSVersion.Version.Major < 6 Then

            MsgBox("This tool only works in Windows 7. Sorry...", MsgBoxStyle.Exclamation)
            Me.Close()

        Else

            Call RegGetCur()

        End If

    End Sub
    Private Sub Main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Steps opacity from 1.00 down to 0.10 in 0.05 steps, with 25 ms between steps. That is 19
        ' steps, about 475 ms, and the loop exits once pctLeft reaches 5.
        Dim pctLeft = 100
        Do
            Me.Opacity = pctLeft / 100
            System.Threading.Thread.Sleep(25)
            pctLeft -= 5
        Loop While (pctLeft >= 10)

    End Sub
    Private Sub trkMaxSize_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkMaxSize.Scroll
        ' Setting the text raises that box's TextChanged, which assigns the same number back to
        ' the trackbar, so the two do not loop.
        tbMaxSize.Text = trkMaxSize.Value
    End Sub
    Private Sub trkMinSize_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkMinSize.Scroll
        tbMinSize.Text = trkMinSize.Value
    End Sub
    Private Sub trkXSpace_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkXSpace.Scroll
        tbXSpace.Text = trkXSpace.Value
    End Sub
    Private Sub trkYSpace_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkYSpace.Scroll
        tbYSpace.Text = trkYSpace.Value
    End Sub
    Private Sub trkTopMargin_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkTopMargin.Scroll
        tbTopMargin.Text = trkTopMargin.Value
    End Sub
    Private Sub trkBottomMargin_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkBottomMargin.Scroll
        tbBottomMargin.Text = trkBottomMargin.Value
    End Sub
    Private Sub trkLeftMargin_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkLeftMargin.Scroll
        tbLeftMargin.Text = trkLeftMargin.Value
    End Sub
    Private Sub trkRightMargin_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkRightMargin.Scroll
        tbRightMargin.Text = trkRightMargin.Value
    End Sub
    Private Sub trkDelayTime_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkDelayTime.Scroll
        tbDelayTime.Text = trkDelayTime.Value
    End Sub
    Private Sub tbMaxSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMaxSize.TextChanged
        ' Errors from an empty or non-numeric text, or a value outside the trackbar's range, are
        ' skipped, leaving the trackbar unchanged.
        On Error Resume Next
        ' Writing 512 back raises TextChanged again. The nested call sees 512, which passes the
        ' test and sets the trackbar, so any entry above 512 becomes exactly 512.
        If Val(tbMaxSize.Text) > 512 Then tbMaxSize.Text = 512
        trkMaxSize.Value = tbMaxSize.Text
    End Sub
    Private Sub tbMinSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMinSize.TextChanged
        On Error Resume Next
        If Val(tbMinSize.Text) > 512 Then tbMinSize.Text = 512
        trkMinSize.Value = tbMinSize.Text
    End Sub
    Private Sub tbXSpace_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbXSpace.TextChanged
        On Error Resume Next
        If Val(tbXSpace.Text) > 512 Then tbXSpace.Text = 512
        trkXSpace.Value = tbXSpace.Text
    End Sub
    Private Sub tbYSpace_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbYSpace.TextChanged
        On Error Resume Next
        If Val(tbYSpace.Text) > 512 Then tbYSpace.Text = 512
        trkYSpace.Value = tbYSpace.Text
    End Sub
    Private Sub tbTopMargin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTopMargin.TextChanged
        On Error Resume Next
        If Val(tbTopMargin.Text) > 512 Then tbTopMargin.Text = 512
        trkTopMargin.Value = tbTopMargin.Text
    End Sub
    Private Sub tbBottomMargin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBottomMargin.TextChanged
        On Error Resume Next
        If Val(tbBottomMargin.Text) > 512 Then tbBottomMargin.Text = 512
        trkBottomMargin.Value = tbBottomMargin.Text
    End Sub
    Private Sub tbLeftMargin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLeftMargin.TextChanged
        On Error Resume Next
        If Val(tbLeftMargin.Text) > 512 Then tbLeftMargin.Text = 512
        trkLeftMargin.Value = tbLeftMargin.Text
    End Sub
    Private Sub tbRightMargin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbRightMargin.TextChanged
        On Error Resume Next
        If Val(tbRightMargin.Text) > 512 Then tbRightMargin.Text = 512
        trkRightMargin.Value = tbRightMargin.Text
    End Sub
    Private Sub tbDelayTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDelayTime.TextChanged
        On Error Resume Next
        ' Unlike the other boxes, the delay has no 512 cap, so its only bound is whatever the
        ' trackbar accepts.
        trkDelayTime.Value = tbDelayTime.Text
    End Sub
    Function Key(ByVal UserKey As KeyPressEventArgs) As Short
        ' Returns the character code of the pressed key, for example 55 for '7' and 8 for
        ' Backspace.
        Key = Asc(UserKey.KeyChar)
    End Function
    Private Sub NumberOnly_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbMaxSize.KeyPress, tbMinSize.KeyPress, tbXSpace.KeyPress, tbYSpace.KeyPress, tbTopMargin.KeyPress, tbBottomMargin.KeyPress, tbLeftMargin.KeyPress, tbRightMargin.KeyPress, tbDelayTime.KeyPress
        ' Accepts codes 48 to 57, the digits '0' to '9', and 8, Backspace. Anything else, such as
        ' '-' (45) or '.' (46), is marked handled and never reaches the box.
        If (Key(e) < 48 Or Key(e) > 57) And Key(e) <> 8 Then e.Handled = True
    End Sub
    Private Sub lllDev_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lllDev.LinkClicked
        ' Opens a fixed web address with the system's default handler through Process.Start.
        Process.Start("http://www.developer.example")
    End Sub
    Private Sub lllPublisher_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lllPublisher.LinkClicked
        Process.Start("http://www.publisher.example")
    End Sub
End Class
