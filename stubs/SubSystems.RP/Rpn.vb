' Stand-in for the SubSystems.RP library (RTF to PDF conversion), which can't be had here. Rpn turns an RTF
' document into a PDF 1.4 document holding its text: RpsConvertBuffer reads the text of the RTF (paragraphs,
' line breaks, tabs, special and Unicode characters; formatting, pictures and tables of fonts/colours/styles
' are dropped) and lays it out on Letter pages in Courier; the PDF comes back as a String carrying one byte per
' character. RpsWriteToFile writes such a String to a file byte for byte.

Namespace Global.SubSystems.RP

    ''' <summary>Converts RTF documents to PDF documents.</summary>
    Public Class Rpn

        Private Const PageWidth As Integer = 612          ' Letter, in points
        Private Const PageHeight As Integer = 792
        Private Const PageMargin As Integer = 54          ' 3/4 inch on every side
        Private Const FontSize As Integer = 9
        Private Const Leading As Integer = 11
        ' Courier glyphs are 0.6 em wide: 504 pt of line hold 93 characters of 5.4 pt.
        Private Const CharsPerLine As Integer = 93
        Private Const LinesPerPage As Integer = (PageHeight - 2 * PageMargin) \ Leading
        Private Const TabWidth As Integer = 8
        Private Const PageBreak As Char = ChrW(12)

        ''' <summary>
        ''' Converts the RTF document in rtf to a PDF document and returns it as a String, one character per
        ''' byte. Throws ArgumentException when rtf is not an RTF document.
        ''' </summary>
        Public Function RpsConvertBuffer(ByVal rtf As String) As String
            If rtf Is Nothing OrElse Not rtf.TrimStart().StartsWith("{\rtf", StringComparison.Ordinal) Then
                Throw New ArgumentException("The buffer does not hold an RTF document.")
            End If
            Return WritePdf(LayOutPages(New RtfTextReader(rtf).ReadText()))
        End Function

        ''' <summary>Writes data, a String carrying one byte per character, to the file fileName.</summary>
        Public Sub RpsWriteToFile(ByVal fileName As String, ByVal data As String)
            Dim bytes(data.Length - 1) As Byte
            For i As Integer = 0 To data.Length - 1
                bytes(i) = CByte(AscW(data(i)) And &HFF)
            Next
            System.IO.File.WriteAllBytes(fileName, bytes)
        End Sub

        ''' <summary>
        ''' Breaks the text into pages of lines: a line feed ends a line, a form feed ends a page, tabs go to the
        ''' next tab stop, and long lines wrap at the last space that fits.
        ''' </summary>
        Private Shared Function LayOutPages(ByVal text As String) As List(Of List(Of String))
            Dim pages As New List(Of List(Of String))
            Dim page As New List(Of String)
            Dim line As New System.Text.StringBuilder

            Dim endLine = Sub()
                              If page.Count = LinesPerPage Then
                                  pages.Add(page)
                                  page = New List(Of String)
                              End If
                              page.Add(line.ToString().TrimEnd())
                              line.Length = 0
                          End Sub

            For Each c As Char In text
                Select Case c
                    Case ControlChars.Lf
                        endLine()
                    Case PageBreak
                        If line.Length > 0 Then endLine()
                        pages.Add(page)
                        page = New List(Of String)
                    Case ControlChars.Tab
                        Do
                            line.Append(" "c)
                        Loop While line.Length Mod TabWidth <> 0 AndAlso line.Length < CharsPerLine
                        If line.Length >= CharsPerLine Then endLine()
                    Case Else
                        If line.Length >= CharsPerLine Then
                            If c = " "c Then
                                endLine()
                                Continue For
                            End If
                            Dim current As String = line.ToString()
                            Dim cut As Integer = current.LastIndexOf(" "c)
                            If cut > 0 Then
                                line.Length = cut
                                endLine()
                                line.Append(current.Substring(cut + 1))
                            Else
                                endLine()
                            End If
                        End If
                        line.Append(c)
                End Select
            Next
            If line.Length > 0 Then endLine()
            If page.Count > 0 OrElse pages.Count = 0 Then pages.Add(page)
            Return pages
        End Function

        ''' <summary>
        ''' Writes a PDF 1.4 document with one page per entry of pages, the lines set in Courier, and returns it
        ''' one character per byte.
        ''' </summary>
        Private Shared Function WritePdf(ByVal pages As List(Of List(Of String))) As String
            Dim pdf As New System.Text.StringBuilder
            Dim offsets As New List(Of Integer)
            offsets.Add(0)
            Dim addObject = Sub(body As String)
                                offsets.Add(pdf.Length)
                                pdf.Append((offsets.Count - 1).ToString() & " 0 obj" & vbLf & body & vbLf & "endobj" & vbLf)
                            End Sub

            pdf.Append("%PDF-1.4" & vbLf & "%" & ChrW(&HE2) & ChrW(&HE3) & ChrW(&HCF) & ChrW(&HD3) & vbLf)

            ' Objects 1-3: catalogue, page tree and font; then a page and its contents for every page.
            Dim kids As New System.Text.StringBuilder
            For p As Integer = 0 To pages.Count - 1
                kids.Append(If(p > 0, " ", "") & (4 + 2 * p).ToString() & " 0 R")
            Next
            addObject("<< /Type /Catalog /Pages 2 0 R >>")
            addObject("<< /Type /Pages /Kids [" & kids.ToString() & "] /Count " & pages.Count.ToString() & " >>")
            addObject("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>")

            For p As Integer = 0 To pages.Count - 1
                addObject("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & PageWidth.ToString() & " " & PageHeight.ToString() &
                          "] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * p).ToString() & " 0 R >>")

                Dim content As New System.Text.StringBuilder
                content.Append("BT" & vbLf & "/F1 " & FontSize.ToString() & " Tf" & vbLf & Leading.ToString() & " TL" & vbLf &
                               PageMargin.ToString() & " " & (PageHeight - PageMargin - FontSize).ToString() & " Td" & vbLf)
                For Each line As String In pages(p)
                    If line.Length > 0 Then content.Append("(" & PdfText(line) & ") Tj ")
                    content.Append("T*" & vbLf)
                Next
                content.Append("ET")
                addObject("<< /Length " & content.Length.ToString() & " >>" & vbLf & "stream" & vbLf & content.ToString() & vbLf & "endstream")
            Next

            Dim xrefOffset As Integer = pdf.Length
            pdf.Append("xref" & vbLf & "0 " & offsets.Count.ToString() & vbLf & "0000000000 65535 f " & vbLf)
            For i As Integer = 1 To offsets.Count - 1
                pdf.Append(offsets(i).ToString("D10") & " 00000 n " & vbLf)
            Next
            pdf.Append("trailer" & vbLf & "<< /Size " & offsets.Count.ToString() & " /Root 1 0 R >>" & vbLf &
                       "startxref" & vbLf & xrefOffset.ToString() & vbLf & "%%EOF" & vbLf)
            Return pdf.ToString()
        End Function

        ''' <summary>
        ''' Turns text into the inside of a PDF string in WinAnsiEncoding: ( ) \ escaped, Unicode punctuation
        ''' mapped to its WinAnsi code, other characters above 255 as "?".
        ''' </summary>
        Private Shared Function PdfText(ByVal text As String) As String
            Dim result As New System.Text.StringBuilder
            For Each c As Char In text
                Dim code As Integer = AscW(c)
                Select Case code
                    Case &H2013 : code = &H96
                    Case &H2014 : code = &H97
                    Case &H2018 : code = &H91
                    Case &H2019 : code = &H92
                    Case &H201C : code = &H93
                    Case &H201D : code = &H94
                    Case &H2022 : code = &H95
                    Case &H2026 : code = &H85
                    Case &H20AC : code = &H80
                    Case &H2122 : code = &H99
                    Case Is > 255 : code = AscW("?"c)
                    Case Is < 32 : code = AscW(" "c)
                End Select
                If code = AscW("("c) OrElse code = AscW(")"c) OrElse code = AscW("\"c) Then result.Append("\"c)
                result.Append(ChrW(code))
            Next
            Return result.ToString()
        End Function

        ''' <summary>
        ''' Reads the text of an RTF document: paragraph, line, row and section ends become line feeds, \page a
        ''' form feed, \tab and \cell a tab; \'hh and \uN give their characters (the \ucN fallback characters are
        ''' skipped); destinations that hold no document text (font, colour and style tables, info, pictures,
        ''' groups marked \*) are dropped, and every other control word is ignored.
        ''' </summary>
        Private Class RtfTextReader

            Private Shared ReadOnly SkippedDestinations As String() = {
                "fonttbl", "colortbl", "stylesheet", "info", "pict", "listtable", "listoverridetable", "revtbl",
                "rsidtbl", "filetbl", "generator", "xmlnstbl", "themedata", "colorschememapping", "latentstyles",
                "datastore", "objdata", "fldinst", "nonshppict", "private"}

            Private ReadOnly rtf As String
            Private ReadOnly text As New System.Text.StringBuilder
            Private ReadOnly saved As New Stack(Of Integer())
            Private skipGroup As Boolean
            Private unicodeSkip As Integer = 1        ' \ucN: fallback characters after each \uN
            Private pendingSkip As Integer             ' fallback characters still to skip

            Public Sub New(ByVal rtf As String)
                Me.rtf = rtf
            End Sub

            Public Function ReadText() As String
                Dim i As Integer = 0
                While i < rtf.Length
                    Dim c As Char = rtf(i)
                    i += 1
                    Select Case c
                        Case "{"c
                            saved.Push({If(skipGroup, 1, 0), unicodeSkip})
                            pendingSkip = 0
                        Case "}"c
                            If saved.Count > 0 Then
                                Dim state As Integer() = saved.Pop()
                                skipGroup = (state(0) = 1)
                                unicodeSkip = state(1)
                            End If
                            pendingSkip = 0
                        Case ControlChars.Cr, ControlChars.Lf
                            ' Line ends in RTF source are not text.
                        Case "\"c
                            i = ReadControl(i)
                        Case Else
                            Emit(c)
                    End Select
                End While
                Return text.ToString()
            End Function

            ''' <summary>Reads the control word or symbol that starts after the backslash at i - 1.</summary>
            Private Function ReadControl(ByVal i As Integer) As Integer
                If i >= rtf.Length Then Return i
                Dim c As Char = rtf(i)

                If Not IsAsciiLetter(c) Then
                    ' Control symbol
                    If c = "'"c AndAlso i + 2 < rtf.Length Then
                        Dim code As Integer
                        If Integer.TryParse(rtf.Substring(i + 1, 2), Globalization.NumberStyles.HexNumber,
                                            Globalization.CultureInfo.InvariantCulture, code) Then Emit(ChrW(code))
                        Return i + 3
                    End If
                    If SkipFallback() Then Return i + 1
                    Select Case c
                        Case "\"c, "{"c, "}"c : Emit(c)
                        Case "~"c : Emit(" "c)
                        Case "_"c : Emit("-"c)
                        Case "*"c : skipGroup = True
                        Case ControlChars.Cr, ControlChars.Lf : Emit(ControlChars.Lf)
                    End Select
                    Return i + 1
                End If

                Dim start As Integer = i
                While i < rtf.Length AndAlso IsAsciiLetter(rtf(i))
                    i += 1
                End While
                Dim word As String = rtf.Substring(start, i - start)
                Dim hasParam As Boolean = False
                Dim param As Integer = 0
                Dim paramStart As Integer = i
                If i < rtf.Length AndAlso rtf(i) = "-"c Then i += 1
                While i < rtf.Length AndAlso Char.IsDigit(rtf(i))
                    i += 1
                End While
                If i > paramStart AndAlso rtf(i - 1) <> "-"c Then
                    hasParam = Integer.TryParse(rtf.Substring(paramStart, i - paramStart), param)
                Else
                    i = paramStart
                End If
                If i < rtf.Length AndAlso rtf(i) = " "c Then i += 1

                If word = "bin" Then Return Math.Min(rtf.Length, i + Math.Max(param, 0))
                If SkipFallback() Then Return i

                Select Case word
                    Case "par", "line", "row", "sect"
                        Emit(ControlChars.Lf)
                    Case "page"
                        Emit(PageBreak)
                    Case "tab", "cell"
                        Emit(ControlChars.Tab)
                    Case "emdash" : Emit(ChrW(&H2014))
                    Case "endash" : Emit(ChrW(&H2013))
                    Case "bullet" : Emit(ChrW(&H2022))
                    Case "lquote" : Emit(ChrW(&H2018))
                    Case "rquote" : Emit(ChrW(&H2019))
                    Case "ldblquote" : Emit(ChrW(&H201C))
                    Case "rdblquote" : Emit(ChrW(&H201D))
                    Case "emspace", "enspace", "qmspace" : Emit(" "c)
                    Case "uc"
                        If hasParam Then unicodeSkip = Math.Max(param, 0)
                    Case "u"
                        If hasParam Then
                            Emit(ChrW(If(param < 0, param + 65536, param) And &HFFFF))
                            pendingSkip = unicodeSkip
                        End If
                    Case Else
                        If Array.IndexOf(SkippedDestinations, word) >= 0 Then skipGroup = True
                End Select
                Return i
            End Function

            ''' <summary>
            ''' True when a \uN fallback character is still due; the control word or symbol just read counts as
            ''' that character and is dropped.
            ''' </summary>
            Private Function SkipFallback() As Boolean
                If pendingSkip = 0 Then Return False
                pendingSkip -= 1
                Return True
            End Function

            Private Sub Emit(ByVal c As Char)
                If SkipFallback() Then Return
                If Not skipGroup Then text.Append(c)
            End Sub

            Private Shared Function IsAsciiLetter(ByVal c As Char) As Boolean
                Return (c >= "a"c AndAlso c <= "z"c) OrElse (c >= "A"c AndAlso c <= "Z"c)
            End Function

        End Class

    End Class

End Namespace
