' Scans a folder tree for files that match a search pattern and lists them, numbered, in the main
' form's text boxes. It then rewrites each listed image so that pixels passing colour thresholds
' become fully transparent, saving the result as a PNG beside the source. RecurseFolders walks the
' folders and calls ListFiles for each one, which appends to txNo and txFiles and raises the
' shared MMCOUNT. ProcessBMPs reads the thresholds and walks the txFiles lines, calling
' ClearAlpha, which uses MMINDEX and MMCOUNT for its progress figure. EXECEXE starts an external
' process and reports start failures in a message box.
Imports System.IO

Public Module code

    ' -----------------------------------------------------------------------------
    ' MODULE : CONSTANTS
    ' -----------------------------------------------------------------------------
    Public Const CONST_NULL As String = ""
    Public CONST_KTAB As String = vbTab
    Public CONST_CRLF As String = vbCrLf
    ''' <summary>
    ''' Prefixes the message box captions shown by EXECEXE.
    ''' </summary>
    Public CONST_SIGN As String = My.Application.Info.ProductName & " - "

    ' -----------------------------------------------------------------------------
    ' MODULE : VARIABLES
    ' -----------------------------------------------------------------------------
    Private zDir As DirectoryInfo
    Private zFiles() As FileInfo
    ''' <summary>
    ''' Grows with every file listed across all RecurseFolders calls; nothing in this module resets
    ''' it, so a second scan continues the numbering.
    ''' </summary>
    Public MMCOUNT As Integer
    Private MMINDEX As Integer
    Private MMPROGR1 As Integer
    Private MMPROGR2 As Integer
    ''' <summary>
    ''' Colour thresholds set by ProcessBMPs and read by ClearAlpha for every pixel.
    ''' </summary>
    Private R, G, B As Integer
    Private BMPA, BMPB As Bitmap
    Private GRXA, GRXB As Graphics

    ''' <summary>
    ''' Subfolders are handled before the folder's own files, so deeper files get lower numbers. An
    ''' exception is traced and ends only the folder where it was raised, because each recursive
    ''' call has its own Try.
    ''' </summary>
    Public Sub RecurseFolders(ByVal xPath As String, ByVal xExt As String)
        main.Refresh()
        Try
            Dim lmArray() As String = System.IO.Directory.GetDirectories(xPath)
            Dim lmName As String
            For Each lmName In lmArray
                RecurseFolders(lmName, xExt)
            Next
            ListFiles(xPath, xExt)
        Catch ex As Exception
            Trace.WriteLine(ex.Message, "recurse_folders(" & xPath & ")")
        End Try
    End Sub

    Private Sub ListFiles(ByVal xPath As String, ByVal xExt As String)
        Dim lmName As FileInfo
        zDir = New DirectoryInfo(xPath)
        ' xExt is a search pattern such as "*.bmp", not a bare extension.
        zFiles = zDir.GetFiles(xExt)
        main.Text = "TranparentPNG 000 %"
        For Each lmName In zFiles
            ' Wraps the bar from 100 back to 1 before adding one, so on a long scan it cycles
            ' through 2 to 100 instead of overflowing.
            If (main.tsBar1.Value = 100) Then
                main.tsBar1.Value = 1
            End If
            main.tsBar1.Value += 1
            MMCOUNT += 1
            main.txNo.Text &= MMCOUNT.ToString("0000") & vbNewLine
            main.txFiles.Text &= Path.Combine(xPath, lmName.Name) & vbNewLine
        Next
    End Sub

    Public Sub ProcessBMPs()
        ' The count becomes the last line index for the loop below, so 5 listed files run 0 To 4;
        ' it is given back once the loop ends.
        MMCOUNT -= 1
        R = Convert.ToInt32(main.txR.Text)
        G = Convert.ToInt32(main.txG.Text)
        B = Convert.ToInt32(main.txB.Text)
        For MMINDEX = 0 To MMCOUNT
            ' An empty line ends the run early, even if later lines hold file names.
            If (main.txFiles.Lines(MMINDEX) = "") Then
                Exit For
            End If
            ClearAlpha(main.txFiles.Lines(MMINDEX))
            main.txNo.SelectionStart = main.txNo.GetFirstCharIndexFromLine(MMINDEX) 'linenumber is the line to highlight
            main.txNo.ScrollToCaret()
            main.txFiles.SelectionStart = main.txFiles.GetFirstCharIndexFromLine(MMINDEX) 'linenumber is the line to highlight
            main.txFiles.ScrollToCaret()
            main.tsBar2.Value = MMPROGR2
            main.Refresh()
        Next
        MMCOUNT += 1
    End Sub

    Private Sub ClearAlpha(ByVal xFile As String)
        Dim MMIMG As Bitmap = New Bitmap(xFile)
        Dim MMOUT As Bitmap = New Bitmap(MMIMG.Width, MMIMG.Height)
        ' DrawImage with only a Point scales by resolution, so matching the resolutions keeps one
        ' source pixel per output pixel.
        If (MMIMG.HorizontalResolution > 0) Then MMOUT.SetResolution(MMIMG.HorizontalResolution, MMIMG.VerticalResolution)
        Dim oGfx As Graphics = Graphics.FromImage(MMOUT)
        BMPA = New Bitmap(MMIMG.Width, MMIMG.Height)
        BMPB = New Bitmap(MMIMG.Width, MMIMG.Height)
        GRXA = Graphics.FromImage(BMPA)
        GRXB = Graphics.FromImage(BMPB)
        ' Editing a fresh copy lets MMIMG be disposed before the save, which releases the source
        ' file so that a source already named .png can be overwritten.
        oGfx.DrawImage(MMIMG, New Point(0, 0))
        GRXA.DrawImage(MMIMG, New Point(0, 0))
        ' The previous file's preview is released once it is no longer shown.
        Dim MMOLD As Image = main.PictureBox1.BackgroundImage
        main.PictureBox1.BackgroundImage = BMPA
        If (MMOLD IsNot Nothing) Then MMOLD.Dispose()
        ' Lets the original preview paint before the slow pixel loop starts.
        Application.DoEvents()
        MMIMG.Dispose()
        If (MMCOUNT = 0) Then
            MMPROGR2 = 100
        Else
            ' MMCOUNT is already one less than the file count. With 5 files it is 4, so index 2
            ' gives 50 and index 4 gives 100. With a single file it is 0, and this branch is
            ' skipped because dividing by zero would give NaN, which Convert.ToInt32 rejects.
            MMPROGR2 = Convert.ToInt32(MMINDEX / MMCOUNT * 100)
        End If
        Dim MMFX As Integer
        Dim MMFY As Integer
        Dim MMFADE As Boolean
        For MMFY = 0 To MMOUT.Height - 1
            For MMFX = 0 To MMOUT.Width - 1
                MMFADE = False
                ' A pixel fades only when R and B are strictly above their thresholds and G is
                ' either above its own threshold or, with CheckBox1 ticked, exactly 0. With all
                ' thresholds at 200, the pixel (255,0,255) fades only when the box is ticked. A
                ' faded pixel keeps its colour channels and loses only its alpha.
                If ((MMOUT.GetPixel(MMFX, MMFY).R > R) And (MMOUT.GetPixel(MMFX, MMFY).B > B)) Then
                    If (MMOUT.GetPixel(MMFX, MMFY).G > G) Then
                        MMFADE = True
                    End If
                    If (main.CheckBox1.Checked) Then
                        If (MMOUT.GetPixel(MMFX, MMFY).G = 0) Then
                            MMFADE = True
                        End If
                    End If
                    If (MMFADE) Then
                        MMOUT.SetPixel(MMFX, MMFY, Color.FromArgb(0, MMOUT.GetPixel(MMFX, MMFY).R, MMOUT.GetPixel(MMFX, MMFY).G, MMOUT.GetPixel(MMFX, MMFY).B))
                    End If
                End If
            Next
            main.Text = "TransparentPNG " & MMPROGR2.ToString("000") & "%"
        Next
        GRXB.DrawImage(MMOUT, New Point(0, 0))
        MMOLD = main.PictureBox2.BackgroundImage
        ' The result preview replaces the previous one, which is disposed once it is no longer
        ' shown.
        main.PictureBox2.BackgroundImage = BMPB
        If (MMOLD IsNot Nothing) Then MMOLD.Dispose()
        MMOUT.Save(Path.ChangeExtension(xFile, ".png"), Imaging.ImageFormat.Png)
        MMOUT.Dispose()
        oGfx.Dispose()
        GRXA.Dispose()
        GRXB.Dispose()
    End Sub

    ''' <summary>
    ''' With xWait set, it blocks until the process exits. If starting fails and xPickupFromFailure
    ''' is set, it retries once with the default window style and returns Nothing. Otherwise it
    ''' shows the error, closes the form through CRASH and returns the unstarted Process.
    ''' </summary>
    Public Function EXECEXE(ByVal xFileName As String, Optional ByVal xParams As String = "", Optional ByVal xWait As Boolean = True, Optional ByVal xWindowStyle As ProcessWindowStyle = ProcessWindowStyle.Normal, Optional ByVal xPickupFromFailure As Boolean = False) As Process
        Dim lmEvent As ProcessStartInfo = New ProcessStartInfo
        Dim lmR As Process = New Process
        Try
            lmEvent.FileName = xFileName
            lmEvent.Arguments = xParams
            lmEvent.WindowStyle = xWindowStyle
            lmR.StartInfo = lmEvent
            lmR.Start()
            If xWait Then
                lmR.WaitForExit()
                Application.DoEvents()
            End If
        Catch lmE As Exception
            If xPickupFromFailure Then
                Try
                    lmEvent = New ProcessStartInfo
                    lmEvent.FileName = xFileName
                    lmEvent.Arguments = xParams
                    lmR.StartInfo = lmEvent
                    lmR.Start()
                Catch lmF As Exception
                    MessageBox.Show("Source" & code.CONST_KTAB & " : " & code.CONST_KTAB & lmE.Source.ToString & code.CONST_CRLF & "Message" & code.CONST_KTAB & " : " & code.CONST_KTAB & lmE.Message.ToString, code.CONST_SIGN & "EXECEXE_FAILSAFE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                Return Nothing
            End If
            MessageBox.Show("Source" & code.CONST_KTAB & " : " & code.CONST_KTAB & lmE.Source.ToString & code.CONST_CRLF & "Message" & code.CONST_KTAB & " : " & code.CONST_KTAB & lmE.Message.ToString & code.CONST_CRLF & "File" & code.CONST_KTAB & " : " & code.CONST_KTAB & xFileName, code.CONST_SIGN & "EXECEXE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CRASH()
        End Try
        Return lmR
    End Function

    ''' <summary>
    ''' Closes the main form; no value is ever assigned, so the result is False.
    ''' </summary>
    Public Function CRASH() As Boolean
        main.Close()
    End Function


End Module
