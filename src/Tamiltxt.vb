''' <summary>
''' Text box of the account and product name/address fields (ACCOUNT_INFO, PRODUCT_INFO, PRODUCT_INFO_II).
''' While Tamil typing is on (switched in the Tamil window), the Latin letters of the word being typed
''' are shown in Tamil through MAINFORM.TAMIL; Backspace takes back the last letter typed.
''' </summary>
Public Class Tamiltxt
    Inherits System.Windows.Forms.TextBox

    ''' <summary>Tamil typing on or off, for every Tamiltxt.</summary>
    Public Shared TamilTyping As Boolean
    ' The Latin letters of the word being typed, where its Tamil text starts and how long it is.
    Private Latin As String = ""
    Private WordStart, WordLength As Integer

    ''' <summary>Shows its text in a font that holds the Tamil letters (Debian's fonts-meera-inimai; elsewhere the system's fallback).</summary>
    Public Sub New()
        Font = New Font("Meera Inimai", Font.Size)
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If e.Handled OrElse Not TamilTyping OrElse [ReadOnly] Then Exit Sub
        If SelectionLength > 0 OrElse SelectionStart <> WordStart + WordLength Then Latin = ""
        If e.KeyChar = ControlChars.Back AndAlso Latin <> "" Then
            Latin = Latin.Substring(0, Latin.Length - 1)
        ElseIf e.KeyChar Like "[a-zA-Z]" Then
            If Latin = "" Then
                SelectedText = ""
                WordStart = SelectionStart
                WordLength = 0
            End If
            Latin &= e.KeyChar
        Else
            Latin = ""
            Exit Sub
        End If
        Dim Word As String = TO_TAMIL(Latin)
        [Select](WordStart, WordLength)
        SelectedText = Word
        WordLength = Word.Length
        SelectionStart = WordStart + WordLength
        e.Handled = True
    End Sub

    ''' <summary>Latin letters in Tamil: from the left, each time the longest key of MAINFORM.TAMIL that matches.</summary>
    Public Shared Function TO_TAMIL(ByVal Latin As String) As String
        Dim Result As String = ""
        Dim I As Integer = 0
        Do While I < Latin.Length
            Dim N As Integer = Latin.Length - I
            Do While N > 1 AndAlso Not MAINFORM.TAMIL.ContainsKey(Latin.Substring(I, N))
                N -= 1
            Loop
            Dim Part As String = Latin.Substring(I, N)
            Result &= If(MAINFORM.TAMIL.ContainsKey(Part), CStr(MAINFORM.TAMIL(Part)), Part)
            I += N
        Loop
        Return Result
    End Function
End Class
