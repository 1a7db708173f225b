''' <summary>
''' Form that builds a random password from the character groups chosen by four check boxes, with
''' the length read from TextBox2. Button1 shows that length times eight in Label1 and fills
''' TextBox1 via generateCode, which picks each character with NextIndex. Button2 copies the result
''' to the clipboard.
''' </summary>
Public Class RandomPW
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox1.Text = ""
        Label1.Text = ""
        ' PW Length in BIT
        Dim lengthValue As Double
        ' Bits assume eight per character, so 32 shows 256; non-numeric input leaves Label1 empty.
        If Double.TryParse(TextBox2.Text, lengthValue) Then
            Label1.Text = CStr(lengthValue * 8)
        End If
        TextBox1.Text = generateCode()
    End Sub
    Function generateCode()
        Dim MAX As Integer = 0 ' Maximale Zeichenzahl
        Dim symbols As String
        Dim symbolsBig As String
        Dim symbolsSpecial As String
        Dim symbolsNumbers As String
        Dim all As String = ""
        Dim pos As Integer
        Dim code As String
        Dim anzahl As Integer = 1
        symbolsNumbers = "1234567890" ' Benötigte Zeichen hier eintragen
        symbols = "abcdefghijklmnopqrstuvwxyz" ' später darf nicht vom Ende zurückgezählt werden
        symbolsBig = "ABCDEFGHIJKLMNOPQRSTUVWXYZ" ' Groß
        symbolsSpecial = "üöä+*~'#-_.:,;@€µ\}][{²³!§$?ß="

        If CheckBox1.Checked = True Then
            all += symbolsNumbers
        End If
        If CheckBox2.Checked = True Then
            all += symbols
        End If
        If CheckBox3.Checked = True Then
            all += symbolsBig
        End If
        If CheckBox4.Checked = True Then
            all += symbolsSpecial
        End If
        ' MAX is the size of the combined pool; it is zero when no box is checked.
        MAX = Len(all) 'Bestimme max.Zeichenzahl durch HOT String
        'Anzahl der Zeichen
        Int32.TryParse(TextBox2.Text, anzahl)
        code = ""
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            ' A non-integer length makes TryParse set anzahl to 0, so no characters are drawn.
            For i = 1 To anzahl
                ' NextIndex gives 0 to MAX-1; adding one suits Mid's 1-based position.
                pos = NextIndex(rng, MAX) + 1 'Bestimme die Zeichenposition
                code += Mid(all, pos, 1)
            Next i
        End Using
        Return code
    End Function

    Private Function NextIndex(ByVal rng As System.Security.Cryptography.RNGCryptoServiceProvider, ByVal maxValue As Integer) As Integer
        If maxValue <= 0 Then Return 0
        Dim buffer(3) As Byte
        ' Values at or above limit are redrawn so the modulo stays unbiased, e.g. maxValue 10
        ' rejects 4294967290 to 4294967295.
        Dim limit As UInteger = (UInteger.MaxValue \ CUInt(maxValue)) * CUInt(maxValue)
        Dim value As UInteger
        Do
            rng.GetBytes(buffer)
            value = BitConverter.ToUInt32(buffer, 0)
        Loop While value >= limit
        Return CInt(value Mod CUInt(maxValue))
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TextBox1.TextLength > 0 Then Clipboard.SetText(TextBox1.Text)
    End Sub

    Private Sub RandomPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the default length of 32 characters, so Label1 starts at 256.
        TextBox2.Text = "32"
        ' PW Length in BIT
        Label1.Text = TextBox2.Text * 8
    End Sub
End Class
