Public Class frmLibrary

    ' The 15 library messages: message n is MsgSize(n - 1) bytes long, and its bytes follow those
    ' of messages 1 to n - 1 in MsgData, packed in order. OK replaces both with new arrays.
    Friend MsgSize() As Byte
    Friend MsgData() As Byte

    ' One line for each message, its bytes as hex pairs with spaces
    Private Sub frmLibrary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim strLines(14) As String
        Dim intMsg As Integer
        Dim intLoop As Integer
        Dim intNext As Integer = 0

        For intMsg = 0 To 14
            strLines(intMsg) = ""
            For intLoop = 1 To MsgSize(intMsg)
                ' Sizes read from a file may pass the end of the data.
                If intNext <= UBound(MsgData) Then strLines(intMsg) = strLines(intMsg) & " " & MsgData(intNext).ToString("X2")
                intNext += 1
            Next
            strLines(intMsg) = Trim(strLines(intMsg))
        Next
        txtMessages.Lines = strLines
    End Sub

    Private Sub butOK_Click(sender As Object, e As EventArgs) Handles butOK.Click
        Dim bytSize(14) As Byte
        Dim bytData(254) As Byte
        Dim intMsg As Integer
        Dim intNext As Integer = 0
        Dim strLine As String

        For intMsg = 0 To 14
            strLine = If(intMsg < txtMessages.Lines.Length, txtMessages.Lines(intMsg), "")
            For Each strByte As String In strLine.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                If Not (strByte.Length = 2 AndAlso Uri.IsHexDigit(strByte(0)) AndAlso Uri.IsHexDigit(strByte(1))) Then
                    MessageBox.Show("Line " & (intMsg + 1).ToString & " is not hex byte pairs:" & vbLf & strLine, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                If intNext > UBound(bytData) Then
                    MessageBox.Show("Line " & (intMsg + 1).ToString & " passes the " & (UBound(bytData) + 1).ToString & " bytes that all messages share.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                bytData(intNext) = Convert.ToByte(strByte, 16)
                bytSize(intMsg) += 1
                intNext += 1
            Next
        Next
        MsgSize = bytSize
        MsgData = bytData
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
