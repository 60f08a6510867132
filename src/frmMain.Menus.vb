Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Menu Items "

    ''' <summary>
    ''' Replaces the current settings with those in a chosen file. Bad records are handled by one
    ''' prompt: Yes skips that line and silences every later prompt, while No stops reading and
    ''' resets everything to defaults.
    ''' </summary>
    Private Sub MenuFileOpen()
        Dim StrIn As String
        Dim bAskOnError As Boolean = True
        ' Set only when the user answers No; it is checked after the reader is closed.
        Dim bAbortRead As Boolean = False

        ' Stops here if the user cancels the save prompt, or picks Yes and then saves nothing.
        If SaveIfDirty() Then
            ' Open button was clicked on.
            OpenFileDialog1.Filter = "EEP Files (*.eep)|*.eep"
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' File was selected... determine if file was selected
                If File.Exists(OpenFileDialog1.FileName) Then
                    ' set us up again
                    strFileNow = OpenFileDialog1.FileName
                    ' The title is set before reading and again afterwards, because an abort
                    ' changes it back.
                    Me.Text = My.Application.Info.ProductName & ":  " & FilenameOnly(OpenFileDialog1.FileName)
                    ' Must come before reading, because records only overwrite the addresses they
                    ' carry; anything the file leaves out keeps its default.
                    LoadDefaults()
                    Dim Index As Integer ' first address
                    Dim LastAddress As Integer
                    Dim CharIndex As Integer ' position in the line of the next byte's hex digits
                    Using objFileIn As New StreamReader(OpenFileDialog1.FileName)
                    ' Reads to the end of the file unless the end record or an abort stops it
                    ' first; lines after the end record are never read.
                    While objFileIn.Peek() <> -1
                        StrIn = Trim(objFileIn.ReadLine())
                        ' Compared after Trim and ToUpper, so surrounding spaces and lower-case
                        ' hex still match the end record.
                        If StrIn.ToUpper = ":00000001FF" Then
                            ' done with file!
                            Exit While
                        End If
                        If Len(StrIn) = 0 Then
                            ' blank line... ignore
                        Else
                            ' Lines not starting with a colon are skipped silently, without a
                            ' prompt. For colon lines the checks below run in order, and length
                            ' comes first so the later Substring calls have enough characters. A
                            ' record is a colon, a 2-digit count, a 4-digit address, a 2-digit
                            ' type, the data and a 2-digit checksum, so 13 characters is the
                            ' shortest record with one data byte.
                            If (StrIn.Substring(0, 1) = ":") Then
                                ' this is a data line
                                If Len(StrIn) < 13 Then
                                    ' not a data line - ignore
                                    If Not bAskOnError Then
                                        ' do nothing
                                    Else
                                        ' Every failed check uses the same Yes/No prompt; only the
                                        ' message text says which check failed.
                                        Dim yesno As DialogResult
                                        yesno = MessageBox.Show("Data line too short:" & vbLf & StrIn & vbLf & vbLf &
                                                                "Continue, ignoring lines with errors?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                        If yesno = Windows.Forms.DialogResult.Yes Then
                                            bAskOnError = False
                                        Else
                                            bAbortRead = True
                                            Exit While
                                        End If
                                    End If
                                ElseIf Not (StrIn.Substring(7, 2) = "00") Then
                                    ' not a data line - ignore
                                    If Not bAskOnError Then
                                        ' do nothing
                                    Else
                                        ' Record types other than 00 (data) are rejected here; the
                                        ' end record was already caught before this chain.
                                        Dim yesno As DialogResult
                                        yesno = MessageBox.Show("Not a data line:" & vbLf & StrIn & vbLf & vbLf &
                                                                "Continue, ignoring lines with errors?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                        If yesno = Windows.Forms.DialogResult.Yes Then
                                            bAskOnError = False
                                        Else
                                            bAbortRead = True
                                            Exit While
                                        End If
                                    End If
                                ElseIf Not CheckSum(StrIn.Substring(1, Len(StrIn) - 3)).ToUpper = Microsoft.VisualBasic.Right(StrIn, 2).ToUpper Then
                                    ' not a data line - ignore
                                    If Not bAskOnError Then
                                        ' do nothing
                                    Else
                                        ' The checksum covers the text between the colon and the
                                        ' last two digits. CheckSum returns an empty string for an
                                        ' odd-length body, so such a line also fails here.
                                        ' Example: body 0100100005 sums to 0x16, so the line must
                                        ' end in EA.
                                        Dim yesno As DialogResult
                                        yesno = MessageBox.Show("Not a data line:" & vbLf & StrIn & vbLf & vbLf &
                                                                "Continue, ignoring lines with errors?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                        If yesno = Windows.Forms.DialogResult.Yes Then
                                            bAskOnError = False
                                        Else
                                            bAbortRead = True
                                            Exit While
                                        End If
                                    End If
                                ElseIf Not Convert.ToByte(StrIn.Substring(1, 2), 16) * 2 + 11 = Len(StrIn) Then
                                    ' not a data line - ignore
                                    If Not bAskOnError Then
                                        ' do nothing
                                    Else
                                        ' The declared byte count must match the line length: 16
                                        ' data bytes give 16*2+11 = 43 characters. Together with
                                        ' the 13-character minimum, this ensures at least one data
                                        ' byte, so LastAddress is never below Index.
                                        Dim yesno As DialogResult
                                        yesno = MessageBox.Show("Incorrect line length:" & vbLf & StrIn & vbLf & vbLf &
                                                                "Continue, ignoring lines with errors?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                        If yesno = Windows.Forms.DialogResult.Yes Then
                                            bAskOnError = False
                                        Else
                                            bAbortRead = True
                                            Exit While
                                        End If
                                    End If
                                Else

                                    ' finally add to the index
                                    ' read first 4 digits as hex value
                                    Index = Convert.ToByte(StrIn.Substring(3, 2), 16) * 256
                                    ' The address is the high byte times 256 plus the low byte:
                                    ' digits 07 and F0 give 7*256+240 = 2032.
                                    Index += Convert.ToByte(StrIn.Substring(5, 2), 16)

                                    ' The last address the record covers: a 16-byte record at 240
                                    ' gives 255.
                                    LastAddress = Index + Convert.ToByte(StrIn.Substring(1, 2), 16) - 1
                                    ' A record whose last byte passes 2047 is rejected whole, even
                                    ' if it starts inside the range.
                                    If LastAddress > 2047 Then
                                        ' start beyond end of EEPROM address
                                        If Not bAskOnError Then
                                            ' do nothing
                                        Else
                                            Dim yesno As DialogResult
                                            yesno = MessageBox.Show("Data address past end of EEPROM:" & vbLf & StrIn & vbLf & vbLf &
                                                                    "Continue, ignoring lines with errors?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                            If yesno = Windows.Forms.DialogResult.Yes Then
                                                bAskOnError = False
                                            Else
                                                bAbortRead = True
                                                Exit While
                                            End If
                                        End If
                                    ElseIf Index = LastAddress And Index >= PedalAdcMin Then
                                        ' some days there is no oasis...
                                        Select Case Index
                                            ' Only a one-byte record at or above PedalAdcMin
                                            ' reaches here. Its data value is not read; its
                                            ' address alone sets the matching flag. SaveFile
                                            ' writes these records back with data 00 at
                                            ' PedalAdcMin+n and FF at PedalAdcMax+n.
                                            Case PedalAdcMin, PedalAdcMax
                                                PedalFullRange(0) = True
                                            Case PedalAdcMin + 1, PedalAdcMax + 1
                                                PedalFullRange(1) = True
                                        End Select
                                    ElseIf Index >= dMsgData0 And LastAddress < PedalAdcMin Then
                                        ' MsgData
                                        CharIndex = 9
                                        ' Digits start at position 9, after the colon, count,
                                        ' address and type, and advance 2 per byte. Subtracting
                                        ' dMsgData0 makes MsgData start at index 0.
                                        For i As Integer = Index To LastAddress
                                            MsgData(i - dMsgData0) = Convert.ToByte(StrIn.Substring(CharIndex, 2), 16)
                                            CharIndex += 2
                                        Next
                                    ElseIf Index >= dMsgSize0 And LastAddress < dMsgData0 Then
                                        ' MsgSize
                                        CharIndex = 9
                                        ' Same walk as for MsgData, shifted by dMsgSize0 so
                                        ' MsgSize starts at index 0.
                                        For i As Integer = Index To LastAddress
                                            MsgSize(i - dMsgSize0) = Convert.ToByte(StrIn.Substring(CharIndex, 2), 16)
                                            CharIndex += 2
                                        Next
                                    ElseIf LastAddress > UBound(Data) Then
                                        ' these are addresses allowed in eeprom, but beyond the end of ours
                                        If Not bAskOnError Then
                                            ' do nothing
                                        Else
                                            ' Reached by records inside the 2047 limit but past
                                            ' Data's upper bound; the record is skipped, so Data
                                            ' is never indexed out of range.
                                            Dim yesno As DialogResult
                                            yesno = MessageBox.Show("Data address past end of this version of settings:" & vbLf & StrIn & vbLf & vbLf &
                                                                    "Continue, ignoring lines with errors?", My.Application.Info.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                            If yesno = Windows.Forms.DialogResult.Yes Then
                                                bAskOnError = False
                                            Else
                                                bAbortRead = True
                                                Exit While
                                            End If
                                        End If
                                        ' read 5th thru the last 2 digits as hex (a pair) value
                                    Else
                                        ' standard data
                                        CharIndex = 9
                                        ' Every remaining record lies within Data, and its
                                        ' addresses map one to one onto Data indexes.
                                        For i As Integer = Index To LastAddress
                                            Data(i) = Convert.ToByte(StrIn.Substring(CharIndex, 2), 16)
                                            CharIndex += 2
                                        Next
                                    End If
                                End If
                            End If
                        End If
                    End While
                    End Using
                    ' On abort the partly read values are replaced by defaults again, and the
                    ' title and Save lose the file name.
                    If bAbortRead Then
                        ' clear paramters
                        LoadDefaults()
                        strFileNow = ""
                        Me.Text = My.Application.Info.ProductName
                    Else
                        Me.Text = My.Application.Info.ProductName & ":  " & FilenameOnly(OpenFileDialog1.FileName)
                    End If
                    ' Runs after both a full read and an abort, so the controls show whatever
                    ' ended up in the arrays; in both cases the settings count as unchanged.
                    ShowSettings()
                    bSetData = True
                    bSettingsDirty = False
                Else
                    MessageBox.Show("Cannot find file:" & vbLf &
                        OpenFileDialog1.FileName, My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only this path shows the saved message; Save As writes without one.
    ''' </summary>
    Private Sub MenuFileSave()
        ' Without a file name yet, Save goes through Save As.
        If strFileNow = "" Then
            MenuFileSaveAs()
        Else
            SaveFile(strFileNow)
            MessageBox.Show("EEP file saved", My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub File_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' FormClosing asks to save unsaved changes.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets to defaults the same way an aborted Open does, after the same save prompt.
    ''' </summary>
    Private Sub MenuFileNew()
        If SaveIfDirty() Then
            LoadDefaults()
            ShowSettings()
            bSetData = True
            strFileNow = ""
            Me.Text = My.Application.Info.ProductName
            bSettingsDirty = False
        End If
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        MenuFileNew()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        MenuFileOpen()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        MenuFileSave()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        MenuFileSaveAs()
    End Sub

    Private Sub MenuFileSaveAs()
        'Show SaveFileDialog1 if user clicks Save As.
        SaveFileDialog1.Filter = "EEP Files (*.eep)|*.eep"
        ' Pre-fills the dialog with the current file name, which is empty for a new document.
        ' SaveFile runs only on OK, so cancelling leaves bSettingsDirty set, and SaveIfDirty
        ' relies on that.
        SaveFileDialog1.FileName = strFileNow
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strFileNow = SaveFileDialog1.FileName
            SaveFile(strFileNow)
        End If
    End Sub

    ''' <summary>
    ''' Writes the settings as Intel HEX data records, one address region at a time. Each region
    ''' loop starts at the region's first address and steps by 16. SaveEep writes up to 16 bytes
    ''' without passing LastInd, and returns True once the region end is reached, which ends the
    ''' loop. The entry selected in lstMfcVersion decides which regions are written and how far the
    ''' last one runs.
    ''' </summary>
    Private Sub SaveFile(ByVal strFileName As String)
        Dim objFileOut As New StreamWriter(strFileName)
        ' .FileName contains full path
        Dim CheckSumStr As String
        Dim sI As Integer ' Data index
        Dim LastInd As Integer  ' last address of the region
        Dim mfc As Integer

        mfc = lstMfcVersion.SelectedIndex

        ' Example: the loop writes 0-15, 16-31 and so on; at 240 only 240-254 are written (15
        ' bytes), and 240+15 > 254 ends it.
        LastInd = 254
        For sI = 0 To 254 Step 16
            If SaveEep(sI, LastInd, objFileOut, Data) Then Exit For
        Next

        ' even though these are beyond the mapped RAM, we need to
        ' output ALL values.
        If mfc <> v1p5 Then
            ' Bounds are inclusive, so this region covers 25 addresses: one record of 16 bytes and
            ' one of 9.
            LastInd = dBankRelay0 + 24
            For sI = dBankRelay0 To dBankRelay0 + 24 Step 16
                If SaveEep(sI, LastInd, objFileOut, Data) Then Exit For
            Next
        End If

        LastInd = 362
        For sI = dCcFx0 To 362 Step 16
            If SaveEep(sI, LastInd, objFileOut, Data) Then Exit For
        Next

        If mfc <> v1p5 Then
            LastInd = 367
            For sI = dMeGroupFx12 To 367 Step 16
                If SaveEep(sI, LastInd, objFileOut, Data) Then Exit For
            Next
        End If

        LastInd = 367 + 8
        For sI = dPedalCcNum To 367 + 8 Step 16
            If SaveEep(sI, LastInd, objFileOut, Data) Then Exit For
        Next

        If mfc <> v1p5 Then
            LastInd = 393
            For sI = dPedalPanicVal To 393 Step 16
                If SaveEep(sI, LastInd, objFileOut, Data) Then Exit For
            Next
        End If

        ' The last region runs from dFlags11 (394) to LastInd: 2 bytes for index 0 or 1, 3 for
        ' index 2 and 28 for index 3. With no selection (-1), LastInd stays 393 and nothing is
        ' written here.
        Select Case mfc
            Case v1p1, v1p5
                LastInd = dWaitAfterPC
            Case v2p1
                LastInd = dFlagsAxeFX
            Case v2p2
                LastInd = 393 + 28
        End Select
        ' Example for index 3: LastInd is 421, so the loop writes 394-409 and then 410-421 (12
        ' bytes), and 410+12 > 421 stops it.
        For sI = dFlags11 To LastInd Step 16
            If SaveEep(sI, LastInd, objFileOut, Data) Then Exit For
        Next

        'SysEx
        If mfc = v2p2 Then
            ' The range 0 to 14 in steps of 16 runs once, so one record of at most 16 MsgSize
            ' bytes is written, stopping early at dMsgData0 - 1. ArrayOffset makes SaveEep read
            ' MsgSize from index 0, while the record still carries the EEPROM address.
            For sI = 0 To 15 - 1 Step 16
                If SaveEep(sI + dMsgSize0, dMsgData0 - 1, objFileOut, MsgSize, dMsgSize0) Then Exit For
            Next
            ' Up to 16 records of MsgData, ending at address 2043 at the latest.
            For sI = 0 To 254 Step 16
                If SaveEep(sI + dMsgData0, 2043, objFileOut, MsgData, dMsgData0) Then Exit For
            Next
        End If

        ' add pedal lines
        For sI = 0 To 1
            ' Each set flag becomes two one-byte records, with data 00 at PedalAdcMin+sI and FF at
            ' PedalAdcMax+sI; MenuFileOpen reads them back as that flag.
            If PedalFullRange(sI) Then
                ' Count 01, then the address high and low bytes, then type 00 and the data byte;
                ' the checksum is appended before the colon is added.
                CheckSumStr = "01" &
                    Val2HexPair((PedalAdcMin + sI) \ 256) &
                    Val2HexPair((PedalAdcMin + sI) And 255) &
                    "0000"
                CheckSumStr = CheckSumStr & CheckSum(CheckSumStr)
                objFileOut.WriteLine(":" & CheckSumStr)

                CheckSumStr = "01" &
                    Val2HexPair((PedalAdcMax + sI) \ 256) &
                    Val2HexPair((PedalAdcMax + sI) And 255) &
                    "00FF"
                CheckSumStr = CheckSumStr & CheckSum(CheckSumStr)
                objFileOut.WriteLine(":" & CheckSumStr)
            End If
        Next
        ' write EOF record
        objFileOut.WriteLine(":00000001FF")
        ' Title, file name and dirty flag change only after the whole file has been written.
        objFileOut.Close()
        strFileNow = strFileName
        Me.Text = My.Application.Info.ProductName & ":  " & FilenameOnly(strFileName)
        bSettingsDirty = False
    End Sub

    ''' <summary>
    ''' Builds one record from arr, starting at address i, with up to 16 bytes and none past
    ''' LastInd. It returns True when the next address would lie beyond LastInd, which tells callers
    ''' to stop. When i is already past LastInd, nothing is written and it also returns True.
    ''' </summary>
    Private Function SaveEep(ByVal i As Integer, ByVal LastInd As Integer, ByVal objFileOut As StreamWriter, arr() As Byte, Optional ByVal ArrayOffset As Integer = 0) As Boolean
        ' i is initial address
        ' lastind is last allowed location
        ' returns true if we have overflowed
        Dim str As String = ""
        Dim strout As String
        Dim byte_count As Integer = 0
        Dim offset As Integer = 0

        Do While offset < 16
            If i + offset <= LastInd Then
                ' only writing address up to Last_ind
                str = str + Val2HexPair(arr(i + offset - ArrayOffset))
                byte_count += 1
            Else
                ' break if reached
                Exit Do
            End If
            offset += 1
        Loop

        ' Fields are prepended in reverse, which gives count, address high byte, address low byte,
        ' type 00, data and then the checksum. Example: 3 bytes at address 300 give 03 01 2C 00
        ' followed by the data.
        If byte_count > 0 Then
            strout = "00" & str
            strout = Val2HexPair(i And 255) & strout
            strout = Val2HexPair(i \ 256) & strout
            strout = Val2HexPair(byte_count) & strout
            strout = strout & CheckSum(strout)
            objFileOut.WriteLine(":" & strout)
        End If

        Return (i + offset > LastInd)

    End Function

    ''' <summary>
    ''' Returns the Intel HEX checksum of a string of hex pairs: the low byte of their sum, negated
    ''' in two's complement. An empty or odd-length input gives an empty string.
    ''' </summary>
    Private Function CheckSum(ByVal strHex As String) As String
        Dim CheckSumByte As Byte
        Dim strByte As String
        Dim intByte As UInteger
        Dim iIndex As Integer
        Dim iLen As Integer

        iLen = Len(strHex)

        If iLen Mod 2 = 1 Or iLen = 0 Then
            Return ""
        End If

        For iIndex = 0 To iLen \ 2 - 1
            strByte = strHex.Substring(iIndex * 2, 2)
            If iIndex = 0 Then
                CheckSumByte = Convert.ToByte(strByte, 16)
            Else
                intByte = CUInt(Convert.ToByte(strByte, 16))
                ' Byte plus UInteger widens, so the sum can exceed 255 before Mod 256 brings it
                ' back into a Byte.
                CheckSumByte = (CheckSumByte + intByte) Mod 256
            End If
        Next

        ' Xor 255 plus 1 is the two's complement. And 255 turns a sum of 0, which gives 256, back
        ' into 00.
        Return Val2HexPair(((CheckSumByte Xor 255) + 1) And 255)
    End Function
    ''' <summary>
    ''' Pads to two hex digits and keeps only the last two: 5 gives 05, and 427 (1AB) gives AB.
    ''' Callers pass i \ 256 and i And 255 to split an address.
    ''' </summary>
    Private Function Val2HexPair(ByVal intVal As Integer) As String

        Return Microsoft.VisualBasic.Right("0" & Hex(intVal), 2)
    End Function
    ''' <summary>
    ''' Returns the text after the last backslash, or the whole string when there is no backslash.
    ''' Example: a path ending in \dir\a.eep gives a.eep.
    ''' </summary>
    Private Function FilenameOnly(ByVal strFilename As String) As String
        Dim position As Integer
        position = InStrRev(strFilename, "\")
        If position = 0 Then
            FilenameOnly = strFilename
        Else
            FilenameOnly = Mid(strFilename, position + 1)
        End If
    End Function


    Private Sub GuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuideToolStripMenuItem.Click
        MenuHelpGuide()
    End Sub

    Private Sub MenuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim str As String
        ' The version shown comes from the first two bytes of Data, so it reflects the loaded or
        ' default settings.
        str = "GM Arts EEP is a settings file editor for GM Arts TB-12 firmware." & vbLf & vbLf
        str = str &
            "This is GM Arts MFC TB-12 Editor version " &
            My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor &
            IIf(IS_BETA, " Beta", "") & vbLf &
            vbLf
        str = str &
            "It saves .EEP settings files in version " &
            Data(0).ToString & "." & Data(1).ToString & " which are " & vbLf
        str = str &
            "compatible with GM Arts TB-12 versions 1.1x, 1.5x, 2.1x and 2.2x"

        MessageBox.Show(str, My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub MenuHelpGuide()
        ' The code starts a browser. There are many ways to do this,
        ' but I would suggest doing it differently in your own applications.
        Dim strPage As String

        strPage = ""
        ' Each tab index maps to a page anchor; any other index opens the page without one.
        Select Case tabMain.SelectedIndex
            Case 0
                strPage = "#midi_settings"
            Case 1
                strPage = "#patch_settings"
            Case 2
                strPage = "#bank_settings"
            Case 3
                strPage = "#effect_settings"
            Case 4
                strPage = "#pedal_settings"
            Case 5
                strPage = "#custom_settings"
            Case 6
                strPage = "#other_settings"
        End Select
        ' Errors from starting the opener are ignored. Finally restores the cursor whether or not
        ' the start succeeded.
        Try
            Me.Cursor = Cursors.AppStarting
            ' Mono cannot open a URL by itself, so the desktop's URL opener is started.
            System.Diagnostics.Process.Start("xdg-open", "http://tb12-wiki.example/wiki/doku.php?id=dravovio_tb-12_v1" &
                                             strPage)

        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub

#End Region

    ' The shortcuts that the menu shows, from anywhere in the window (KeyPreview is on).
    Private Sub frmMain_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyData includes modifiers, so only these exact combinations match; Ctrl+Shift+S, for
        ' example, is not Save. Ctrl+A is bound to Save As.
        Select Case e.KeyData
            Case Keys.Control Or Keys.N
                MenuFileNew()
            Case Keys.Control Or Keys.O
                MenuFileOpen()
            Case Keys.Control Or Keys.S
                MenuFileSave()
            Case Keys.Control Or Keys.A
                MenuFileSaveAs()
            Case Keys.F1
                MenuHelpGuide()
            Case Else
                ' Other keys return before SuppressKeyPress, so they reach the focused control
                ' unchanged.
                Return
        End Select
        ' Not passed on to the control in focus.
        e.SuppressKeyPress = True
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close started by the user prompts to save; other close reasons skip the prompt.
        If e.CloseReason = CloseReason.UserClosing Then
            If Not SaveIfDirty() Then e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Returns False on Cancel, or on Yes when Save As saves nothing, which callers take as a
    ''' signal to stop. No discards the changes.
    ''' </summary>
    Private Function SaveIfDirty() As Boolean
        If bSettingsDirty Then
            Dim yesno As DialogResult
            yesno = MessageBox.Show("Save current settings first?", My.Application.Info.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case yesno
                Case Windows.Forms.DialogResult.Cancel
                    Return False
                Case Windows.Forms.DialogResult.Yes
                    MenuFileSaveAs()
                    ' SaveFile clears bSettingsDirty, so this is True only when the Save As dialog
                    ' was confirmed.
                    Return Not bSettingsDirty
                Case Else
                    Return True
            End Select
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Shared by every spinner listed. Enter is swallowed, so it produces no key press in the
    ''' control.
    ''' </summary>
    Private Sub spnMidiChan_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spnMidiChan.KeyDown, spnMidiPC.KeyDown,
            spnMidiMSB.KeyDown, spnMidiLSB.KeyDown, spnBankLib1.KeyDown, spnBankLib2.KeyDown,
            spnCustom1.KeyDown, spnCustom2.KeyDown, spnCustom3.KeyDown, spnCustom4.KeyDown, spnCustom5.KeyDown, spnCustom6.KeyDown, spnCustomOff.KeyDown, spnCustomCcNum.KeyDown,
            spnEffectLibOn.KeyDown, spnEffectLibOff.KeyDown,
            spnEffectCCaNum.KeyDown, spnEffectCCaOn.KeyDown, spnEffectCCaOff.KeyDown,
            spnEffectCCbNum.KeyDown, spnEffectCCbOn.KeyDown, spnEffectCCbOff.KeyDown,
            spnCustLib1.KeyDown, spnCustLib2.KeyDown, spnCustLib3.KeyDown, spnCustLib4.KeyDown, spnCustLib5.KeyDown, spnCustLib6.KeyDown, spnCustLibOff.KeyDown,
            spnPedalCcNum.KeyDown, spnPedalSendCcAfterPC.KeyDown, spnPedalCcDisable.KeyDown, spnPedalDeadToe.KeyDown, spnPedalDeadHeel.KeyDown,
            spnWaitAfterPC.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Flag the KeyDown Event as Handled. 
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub spnMidiChan_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spnMidiChan.KeyUp, spnMidiPC.KeyUp,
            spnMidiMSB.KeyUp, spnMidiLSB.KeyUp, spnBankLib1.KeyUp, spnBankLib2.KeyUp,
            spnCustom1.KeyUp, spnCustom2.KeyUp, spnCustom3.KeyUp, spnCustom4.KeyUp, spnCustom5.KeyUp, spnCustom6.KeyUp, spnCustomOff.KeyUp, spnCustomCcNum.KeyUp,
            spnEffectLibOn.KeyUp, spnEffectLibOff.KeyUp,
            spnEffectCCaNum.KeyUp, spnEffectCCaOn.KeyUp, spnEffectCCaOff.KeyUp,
            spnEffectCCbNum.KeyUp, spnEffectCCbOn.KeyUp, spnEffectCCbOff.KeyUp,
            spnCustLib1.KeyUp, spnCustLib2.KeyUp, spnCustLib3.KeyUp, spnCustLib4.KeyUp, spnCustLib5.KeyUp, spnCustLib6.KeyUp, spnCustLibOff.KeyUp,
            spnPedalCcNum.KeyUp, spnPedalSendCcAfterPC.KeyUp, spnPedalCcDisable.KeyUp, spnPedalDeadToe.KeyUp, spnPedalDeadHeel.KeyUp,
            spnWaitAfterPC.KeyUp
        If IsNumeric(e.KeyValue) Then
            ' sender is typed Object, so Focus is a late-bound call on whichever spinner raised
            ' the event.
            sender.Focus()
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose runs in Finally, so it happens even if disposing the component list
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
