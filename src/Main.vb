' Shows the icons held in three DLLs from the system directory, and hands an icon change or a
' restore off to batch scripts built from embedded resources. On load the form keeps a one-time
' .bak copy of each DLL, refreshes working copies in a folder under the system directory, writes
' an embedded executable there and fills the list view through GetIcon. Each list item's group
' name serves as a DLL file name and its tooltip as a resource ID. Both button handlers write
' bat.bat into that folder, so they need the load step to have run first.
Imports System.Drawing

Public Class Main

    Declare Auto Function ExtractIcon Lib "shell32" (ByVal Instance As IntPtr, _
                                          ByVal File As String, _
                                          ByVal IconID As Integer) As IntPtr
    Declare Auto Function DestroyIcon Lib "user32" (ByVal IconHandle As IntPtr) As Boolean

    ''' <summary>
    ''' Paths are built by plain concatenation, so WD and PD end with a backslash and the DLL names
    ''' hold no directory.
    ''' </summary>
    Dim WD As String = Environment.SystemDirectory & "\", PD As String = WD & "W7TIC\", S As String = "SndVolSSO.dll", N As String = "pnidui.dll", AC As String = "ActionCenter.dll"

    Public Function GetIcon(ByVal IconID As Integer, ByVal File As String) As System.Drawing.Bitmap
        ' A negative index makes ExtractIcon look the icon up by resource ID rather than by
        ' position, so each item's tooltip holds a resource ID.
        ' The bitmap is a copy, so the Icon and the handle that ExtractIcon made are freed here.
        Dim H As IntPtr = ExtractIcon(IntPtr.Zero, File, -IconID)
        Using I As Icon = Icon.FromHandle(H)
            GetIcon = I.ToBitmap
        End Using
        DestroyIcon(H)

    End Function

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A backup is made only when none exists, so later runs keep the first one.
        If My.Computer.FileSystem.FileExists(WD & S & ".bak") = False Then
            My.Computer.FileSystem.CopyFile(WD & S, WD & S & ".bak")
        End If
        If My.Computer.FileSystem.FileExists(WD & N & ".bak") = False Then
            My.Computer.FileSystem.CopyFile(WD & N, WD & N & ".bak")
        End If
        If My.Computer.FileSystem.FileExists(WD & AC & ".bak") = False Then
            My.Computer.FileSystem.CopyFile(WD & AC, WD & AC & ".bak")
        End If
        My.Computer.FileSystem.CreateDirectory(PD)
        ' Working copies are overwritten on every load to match the current system files.
        My.Computer.FileSystem.CopyFile(WD & S, PD & S, True)
        My.Computer.FileSystem.CopyFile(WD & N, PD & N, True)
        My.Computer.FileSystem.CopyFile(WD & AC, PD & AC, True)
        My.Computer.FileSystem.WriteAllBytes(PD & "exe.exe", My.Resources.RH, False)

        ' With the bound fixed at 52, the list must hold at least 53 items, and each tooltip must
        ' convert to an Integer.
        For i = 0 To 52
            IL.Images.Add(lvItems.Items(i).ToolTipText, GetIcon(lvItems.Items(i).ToolTipText, lvItems.Items(i).Group.Name))
            lvItems.Items(i).ImageIndex = i
        Next
    End Sub

    Private Sub bChangeSelectedIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bChangeSelectedIcon.Click
        If lvItems.SelectedItems.Count = 0 Then
            MsgBox("Please select an icon to change!", MsgBoxStyle.Critical, "Error")
        Else
            If oIcon.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The change resource gets the DLL name as {0} and the resource ID as {1}.
                My.Computer.FileSystem.WriteAllText(PD & "bat.bat", String.Format(My.Resources.change, lvItems.SelectedItems(0).Group.Name, lvItems.SelectedItems(0).ToolTipText), False, System.Text.Encoding.ASCII)
                My.Computer.FileSystem.CopyFile(oIcon.FileName, PD & "ico.ico", True)
                ' Shell returns without waiting, so the preview changes before the script
                ' finishes.
                IL.Images(lvItems.SelectedItems(0).ImageIndex) = New Icon(oIcon.FileName, 32, 32).ToBitmap
                Shell(PD & "bat.bat", AppWinStyle.Hide)
            End If
        End If
    End Sub

    Private Sub bRestoreOriginalIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bRestoreOriginalIcons.Click
        ' The change and restore scripts share one bat.bat file, and each write replaces it.
        My.Computer.FileSystem.WriteAllText(PD & "bat.bat", My.Resources.restore, False, System.Text.Encoding.ASCII)
        Shell(PD & "bat.bat", AppWinStyle.Hide)
    End Sub

    Private Sub lllDev_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lllDev.LinkClicked
        Diagnostics.Process.Start("http://www.devsite.example/")
    End Sub
End Class
