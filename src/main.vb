Public Class main
    ''' <summary>
    ''' Toolbar clicks are dispatched by the clicked item's Name, and all three actions use txFolder
    ''' as the target folder.
    ''' </summary>
    Private Sub tsMain_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsMain.ItemClicked
        Select Case e.ClickedItem.Name
            Case tsList.Name
                Dim DR As DialogResult
                ' A path of three characters or fewer, such as "C:\", is taken as a drive root,
                ' and listing goes on only if the user answers Yes.
                If txFolder.Text.Length <= 3 Then
                    DR = MessageBox.Show("Looks like a root path was passed. This could yield alot of results. Do you wish to continue?", code.CONST_SIGN + "Process", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If DR <> Windows.Forms.DialogResult.Yes Then Exit Select
                End If

                LockUI()
                tsProgress.Text = "Working (Queuing..)"
                tsBar2.Value = 0
                tsBar1.Value = 0
                ' MMCOUNT is reset here so the status line after listing shows only this run's
                ' count.
                code.MMCOUNT = 0
                txNo.Text = ""
                txFiles.Text = ""
                code.RecurseFolders(txFolder.Text, "*.bmp")
                ' The text boxes were cleared before the recursion, and trimming after it strips
                ' leading and trailing whitespace from what they now hold.
                txNo.Text = txNo.Text.Trim
                txFiles.Text = txFiles.Text.Trim
                tsBar1.Value = 100
                tsProgress.Text = code.MMCOUNT.ToString + " Bitmaps laoded."
                UnlockUI()
            Case tsProcess.Name
                LockUI()
                tsProgress.Text = "Working (Converting..)"
                code.ProcessBMPs()
                ' This status message reuses MMCOUNT, the same counter the list action resets.
                tsProgress.Text = code.MMCOUNT.ToString + " Bitmaps converted to PNG format."
                UnlockUI()
            Case tsExplorer.Name
                code.EXECEXE("explorer.exe", txFolder.Text, False, ProcessWindowStyle.Normal, False)
                tsProgress.Text = "Windows Explorer launched."
        End Select
    End Sub

    Private Sub cmFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmFolder.Click
        FBSelect.SelectedPath = txFolder.Text
        ' The dialog result is not checked, so on cancel txFolder is rewritten from SelectedPath,
        ' which was seeded with the current text.
        FBSelect.ShowDialog()

        ' Trimming and then appending keeps exactly one trailing separator of the platform's own, so
        ' "C:\" stays three characters for the root check.
        txFolder.Text = FBSelect.SelectedPath.TrimEnd(IO.Path.DirectorySeparatorChar) + IO.Path.DirectorySeparatorChar
    End Sub

    ''' <summary>
    ''' LockUI and UnlockUI wrap each long action, and disabling tsMain blocks a second click during
    ''' a run.
    ''' </summary>
    Private Sub LockUI()
        Cursor = Cursors.WaitCursor
        tsMain.Enabled = False
    End Sub
    Private Sub UnlockUI()
        Cursor = Cursors.Arrow
        tsMain.Enabled = True
    End Sub

End Class
