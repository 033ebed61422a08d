Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        Dim idx1 As Integer
        Dim outBytes As Byte()
        Dim s1 As String
        Dim s2 As String

        Dim dec As Integer
        Dim i As Integer
        Dim j As Integer
        Dim MyStr As String = ""
        Dim OpenFileDialog1 As New OpenFileDialog
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim inBytes As Byte()
        Dim savefilename As String
        Dim message As String

        Dim result As Integer



        savefilename = ""
        OpenFileDialog1.Filter = "txt Files|*.txt"
        OpenFileDialog1.Title = "Select a File to Convert"

        SaveFileDialog1.Filter = "bin Files|*.bin"
        SaveFileDialog1.Title = "Enter save filename"
1000:
        ' Reset on every pass, because GoTo 1000 returns here for each further file. idx1 starts
        ' at -1 so the first pair lands at index 0, and outBytes starts empty so a file without
        ' pairs writes no bytes.
        MyStr = ""
        idx1 = -1
        outBytes = New Byte() {}
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            inBytes = System.IO.File.ReadAllBytes(OpenFileDialog1.FileName)


        Else
            MsgBox("Exiting...")
            End
        End If


        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            savefilename = SaveFileDialog1.FileName

        Else
            MsgBox("Exiting...")
            End
        End If

        For j = 0 To inBytes.Length - 1
            MyStr += Chr(inBytes(j))

        Next

        ' Spaces, tabs and line breaks are stripped so that pairs line up across lines. For example,
        ' "7B 7A" then a line break then "30" becomes "7B7A30".
        MyStr = MyStr.Replace(" ", "")
        MyStr = MyStr.Replace(vbTab, "")
        MyStr = MyStr.Replace(vbCr, "")
        MyStr = MyStr.Replace(vbLf, "")
        ' The cases below match only uppercase digits, so lowercase hex is folded to uppercase
        ' first.
        MyStr = UCase(MyStr)
        ' Each pass reads one digit pair, at i and i+1, and emits one byte.
        For i = 1 To MyStr.Length Step 2
            idx1 += 1

            ' The array grows by one element per pair and keeps the bytes already stored.
            ReDim Preserve outBytes(idx1)


            s1 = Mid(MyStr, i, 1)
            s2 = Mid(MyStr, i + 1, 1)


            ' The first digit of the pair sets the high nibble and resets dec for this byte; any
            ' other character counts as 0. For example, "7B" gives &H70 + &HB = &H7B, which is 123.
            Select Case s1
                Case "0"
                    dec = &H0
                Case "1"
                    dec = &H10
                Case "2"
                    dec = &H20
                Case "3"
                    dec = &H30
                Case "4"
                    dec = &H40
                Case "5"
                    dec = &H50
                Case "6"
                    dec = &H60
                Case "7"
                    dec = &H70
                Case "8"
                    dec = &H80
                Case "9"
                    dec = &H90
                Case "A"
                    dec = &HA0
                Case "B"
                    dec = &HB0
                Case "C"
                    dec = &HC0
                Case "D"
                    dec = &HD0
                Case "E"
                    dec = &HE0
                Case "F"
                    dec = &HF0
                Case Else
                    dec = &H0
            End Select

            Select Case s2
                Case "0"
                    dec += &H0
                Case "1"
                    dec += &H1
                Case "2"
                    dec += &H2
                Case "3"
                    dec += &H3
                Case "4"
                    dec += &H4
                Case "5"
                    dec += &H5
                Case "6"
                    dec += &H6
                Case "7"
                    dec += &H7
                Case "8"
                    dec += &H8
                Case "9"
                    dec += &H9
                Case "A"
                    dec += &HA
                Case "B"
                    dec += &HB
                Case "C"
                    dec += &HC
                Case "D"
                    dec += &HD
                Case "E"
                    dec += &HE
                Case "F"
                    dec += &HF
            End Select


            outBytes(idx1) = dec
        Next


        System.IO.File.WriteAllBytes(savefilename, outBytes)
        message = "FIle " & savefilename & " created"
        message += vbCrLf + "Convert another?"
        result = MsgBox(message, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Done")
        If result = MsgBoxResult.No Then
            End
        End If
        ' Repeats the whole cycle of picking files and converting them. Answering No ends the
        ' process instead.
        GoTo 1000
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToScreen()

    End Sub
End Class
