''' <summary>
''' Colors SQL text in a RichTextBox by selecting ranges and setting their color, then putting the
''' caret back. Win32 edit-control messages map line numbers to character offsets and find the first
''' visible line. ColorRtb walks every line and ColorVisibleLines only the on-screen range, and both
''' pass each line with its start offset to ColorLineNumber. That method greens the line, then runs
''' the operator and keyword passes over the whole text, with window redraw locked throughout.
''' </summary>
Public Class tsql

#Region "Rtb syntax"

    ''' <summary>
    ''' Message IDs passed as wMsg to SendMessage against the RichTextBox handle.
    ''' </summary>
    Private Enum EditMessages As Integer
        LineIndex = &HBB
        LineFromChar = &HC9
        GetFirstVisibleLine = &HCE
        CharFromPos = &HD7
        PosFromChar = &H426
    End Enum

    Private Declare Function SendMessage Lib "user32" _
      Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, _
      ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' Called with the control's handle to suspend painting and with 0 to resume it.
    ''' </summary>
    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hWnd As Integer) As Integer

    ''' <summary>
    ''' Matched case-insensitively as plain substrings, so "int" is also colored blue inside
    ''' "print".
    ''' </summary>
    Private vbscriptKeyWords As String() = _
           New String() {"select", "insert", "delete", "truncate", "from", "where", _
                         "into", "inner", "update", "outer", "is", "declare", "set", "use", "values", _
                         "asc", "desc", "order", "by", "drop", "view", "go", "trigger", "cube", _
                         "binary", "varbinary", "image", "char", "varchar", "text", "datetime", _
                         "smalldatetime", "decimal", "numeric", "float", "real", "bigint", "int", _
                         "smallint", "tinyint", "money", "smallmoney", "bit", "cursor", "timestamp", _
                         "uniqueidentifier", "sql_variant", "table", "nchar", "nvarchar", "ntext",
                         "left", "right", "like", "and", "all", "in", "null", "join", "not", "or", "grouping", "having"}

    ''' <summary>
    ''' Colored red before the keywords are colored blue, so text matching both lists ends up blue.
    ''' </summary>
    Private vbscriptOperatorKeyWords As String() = _
        New String() {"+", "-", "*", "/", "\", "-", "&", "=", "<>", _
                      "<", "<=", ">", ">=", "sum", "avg", "count", "min", "max", "lower", "upper"}

    ''' <summary>
    ''' Set to an empty string in the constructor, which keeps CommentPos at 0 and turns comment
    ''' coloring off.
    ''' </summary>
    Dim commentChar As String

    Public Sub New()

        commentChar = ""

    End Sub

    Public Function GetCharFromLineIndex(ByVal LineIndex As Integer, ByVal rtb As Windows.Forms.RichTextBox) As Integer
        Return SendMessage(rtb.Handle.ToInt32, EditMessages.LineIndex, LineIndex, 0)
    End Function

    Public Function FirstVisibleLine(ByVal rtb As RichTextBox) As Integer

        Return SendMessage(rtb.Handle.ToInt32, EditMessages.GetFirstVisibleLine, 0, 0)

    End Function

    Public Function LastVisibleLine(ByVal rtb As RichTextBox) As Integer

        Dim result As Integer = FirstVisibleLine(rtb) + (rtb.Height / rtb.Font.Height)
        ' Clamps to the line count when the estimate runs past the text or comes out as 0.
        If result > rtb.Lines.Length Or result = 0 Then result = rtb.Lines.Length
        Return result

    End Function

    Public Sub ColorRtb(ByVal rtb As RichTextBox)

        Dim i As Integer

        Dim lStart As Integer
        For i = 0 To rtb.Lines.Length - 1
            lStart = GetCharFromLineIndex(i, rtb)
            ColorLineNumber(rtb, i, lStart)
        Next
    End Sub

    Public Sub ColorLineNumber(ByVal rtb As RichTextBox, ByVal LineIndex As Integer, ByVal lStart As Integer)
        Dim strTemp As String
        strTemp = rtb.Lines(LineIndex)

        Dim Start As Integer = 0

        ' Saved so the user's caret returns to its place once the coloring selections are done.
        Dim previousCarretStartPosition As Integer = rtb.SelectionStart

        LockWindowUpdate(rtb.Handle.ToInt32)

        rtb.SelectionStart = lStart
        rtb.SelectionLength = strTemp.Length
        rtb.SelectionColor = Color.MediumSeaGreen 'just to demalk the whole line

        HighLightOperatorKey(rtb)

        HighLightKeywords(rtb)

        ' CommentPos is 1-based and 0 means no marker, since IndexOf returns -1 when nothing is
        ' found.
        Dim CommentPos As Integer = If(String.IsNullOrEmpty(commentChar), 0, strTemp.IndexOf(commentChar) + 1)

        If CommentPos <> 0 Then
            ' With the marker at index 4 CommentPos is 5, so the selection starts at lStart + 4
            ' and runs to the line's end.
            rtb.SelectionStart = lStart + CommentPos - 1
            rtb.SelectionLength = strTemp.Length - CommentPos + 1
            rtb.SelectionColor = Color.MediumSeaGreen
        End If

        If CommentPos = 1 Then
            rtb.SelectionStart = previousCarretStartPosition
            rtb.SelectionLength = 0
            LockWindowUpdate(0)
            Exit Sub
        End If

        rtb.SelectionStart = previousCarretStartPosition
        rtb.SelectionLength = 0
        LockWindowUpdate(0)
    End Sub

    Public Sub HighLightKeywords(ByVal rtb As Windows.Forms.RichTextBox)
        Dim str As String
        Dim intPosition As Integer
        For Each str In vbscriptKeyWords
            intPosition = 0
            ' Stepping one past each match start makes the next search also find overlapping
            ' occurrences.
            Do While rtb.Text.ToUpper().IndexOf(str.ToUpper(), intPosition) >= 0
                intPosition = rtb.Text.ToUpper().IndexOf(str.ToUpper(), intPosition)
                rtb.Select(intPosition, str.Length)
                ' Change the color of the keywords to blue
                rtb.SelectionColor = System.Drawing.Color.Blue
                intPosition += 1
            Loop
        Next
    End Sub

    Public Sub HighLightOperatorKey(ByVal rtb As Windows.Forms.RichTextBox)
        Dim str As String
        Dim intPosition As Integer
        For Each str In vbscriptOperatorKeyWords
            intPosition = 0
            Do While rtb.Text.ToUpper().IndexOf(str.ToUpper(), intPosition) >= 0
                intPosition = rtb.Text.ToUpper().IndexOf(str.ToUpper(), intPosition)
                rtb.Select(intPosition, str.Length)
                ' Change the color of the operators to red
                rtb.SelectionColor = System.Drawing.Color.Red
                intPosition += 1
            Loop
        Next
    End Sub

    Public Sub ColorVisibleLines(ByVal rtb As RichTextBox)
        Dim lStart As Integer

        Dim fl As Integer = FirstVisibleLine(rtb)
        Dim ll As Integer = LastVisibleLine(rtb)

        Dim idx As Integer = fl

        ' Both are 0 for an empty control, which has nothing to color.
        If fl = 0 And ll = 0 Then Exit Sub

        ' Colors ll - fl lines, with fl advancing in step with idx as the line being colored.
        While (idx < ll)

            lStart = GetCharFromLineIndex(fl, rtb)
            ColorLineNumber(rtb, fl, lStart)
            fl += 1
            idx += 1
        End While

    End Sub

#End Region
End Class
