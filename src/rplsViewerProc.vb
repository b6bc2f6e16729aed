' Decodes byte runs written in a designation-and-invocation text encoding into .NET strings, and
' holds module-wide state for a playlist viewer. decodeString walks the bytes once. It keeps four
' graphic-set slots in a charset array and two pointers: gl for bytes 0–127 and gr for bytes
' 128–255. Escape and locking-shift bytes retarget those pointers, while single-shift bytes
' retarget gl for one character only. Each printable byte is then turned into text by the set its
' half points at, with kana and kanji going through a CodeMapping instance; GetFiles is a thin
' directory-listing helper, and the Playlist structure and public fields are shared state.
Option Explicit On
Imports System.IO

Module rplsViewerProc

    ''' <summary>
    ''' One playlist entry, with every field held as a String, so no parsing or validation happens
    ''' at this level.
    ''' </summary>
    Public Structure Playlist
        Public number As String
        Public record_date As String
        Public duration As String
        Public channel As String
        Public channel_name As String
        Public playlist_name As String
        Public playlist_detail As String
        Public playlist_detail2 As String
        Public maker_id As String
        Public maker_model_code As String
    End Structure

    ''' <summary>
    ''' Declared without bounds, so it is Nothing until it is ReDimmed or assigned, and readers must
    ''' check it before indexing.
    ''' </summary>
    Public playlists() As Playlist
    Public version_text As Object = "rpls Viewer version 1.10 [2013/12/27]"
    Public saveFileName As String = ""
    Public withHeader As Boolean = False

    ''' <summary>
    ''' Decodes array_length bytes of ba starting at start_pos and returns the text, reading ba in
    ''' place without changing it. The loop index i is also advanced inside the body to consume the
    ''' extra bytes of escape sequences and two-byte characters, so one iteration may consume one to
    ''' four bytes. When array_length is zero or less, the loop never runs and an empty string is
    ''' returned after an empty console line.
    ''' </summary>
    Public Function decodeString(ByVal ba() As Byte, ByVal array_length As Integer, ByVal start_pos As Integer) As String

        ' gl and gr index into charset: gl picks the set for bytes 0–127 and gr the set for bytes
        ' 128–255, so at the start GL reads two-byte JIS and GR reads hiragana.
        Dim gl As Integer = 0
        Dim gr As Integer = 2
        Dim shift As Boolean = False
        ' Holds the pointers to restore after a single-shift character; shift marks that a restore
        ' is due at the top of the next iteration.
        Dim pre_gl As Integer = 0
        Dim pre_gr As Integer = 2
        ' Four designation slots that escape sequences overwrite by slot number. The decode
        ' branches compare these names as strings, so a new set name must match exactly there.
        Dim charset() As String = {"JIS", "ASCII", "HIRAGANA", "KATAKANA"}
        Dim rtn_string As String = ""
        Dim cm As New CodeMapping
        Dim i As Integer

        ' Writes every input byte to the console as two-digit hex, space-separated on one line,
        ' before any decoding happens.
        For i = 0 To array_length - 1
            Console.Write(ba(start_pos + i).ToString("X2") & " ")
        Next
        Console.WriteLine()

        For i = 0 To array_length - 1
            ' Undoes a single shift. The character after byte 25 or 29 was decoded on the previous
            ' iteration, so GL and GR go back to what they were before it.
            Select Case shift
                Case True
                    gl = pre_gl
                    gr = pre_gr
                    shift = False
            End Select
            Select Case True
                ' Bytes 15 and 14 lock GL onto slot 0 or slot 1 until it is changed again; neither
                ' byte emits text.
                Case ba(start_pos + i) = 15
                    gl = 0
                Case ba(start_pos + i) = 14
                    gl = 1
                ' Two-byte locking shifts: 27 followed by 110 or 111 points GL at slot 2 or 3,
                ' while 27 followed by 126, 125 or 124 points GR at slot 1, 2 or 3. The extra i +=
                ' 1 skips the second byte.
                Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 110
                    gl = 2
                    i += 1
                Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 111
                    gl = 3
                    i += 1
                Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 126
                    gr = 1
                    i += 1
                Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 125
                    gr = 2
                    i += 1
                Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 124
                    gr = 3
                    i += 1
                Case Else
                    Select Case ba(start_pos + i)
                        ' Single shift: byte 25 borrows slot 2, and byte 29 slot 3, for GL for
                        ' just the next byte. i moves past the shift byte, and the same iteration
                        ' goes on to decode that next byte; afterwards the flag restores gl and
                        ' gr.
                        Case 25
                            pre_gl = gl
                            pre_gr = gr
                            gl = 2
                            shift = True
                            i += 1
                    End Select
                    Select Case ba(start_pos + i)
                        Case 29
                            pre_gl = gl
                            pre_gr = gr
                            gl = 3
                            shift = True
                            i += 1
                    End Select

                    Select Case True
                        ' Designations are 27, then 40, 41, 42 or 43 to pick slot 0–3, then a
                        ' final byte that names the set. For example, 27 41 48 puts HIRAGANA in
                        ' slot 1, and i += 2 skips the last two bytes so the loop's own increment
                        ' lands on the byte after the sequence.
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 40 And (ba(start_pos + i + 2) = 74 Or ba(start_pos + i + 2) = 54)
                            charset(0) = "ASCII"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 41 And (ba(start_pos + i + 2) = 74 Or ba(start_pos + i + 2) = 54)
                            charset(1) = "ASCII"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 42 And (ba(start_pos + i + 2) = 74 Or ba(start_pos + i + 2) = 54)
                            charset(2) = "ASCII"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 43 And (ba(start_pos + i + 2) = 74 Or ba(start_pos + i + 2) = 54)
                            charset(3) = "ASCII"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 40 And (ba(start_pos + i + 2) = 48 Or ba(start_pos + i + 2) = 55)
                            charset(0) = "HIRAGANA"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 41 And (ba(start_pos + i + 2) = 48 Or ba(start_pos + i + 2) = 55)
                            charset(1) = "HIRAGANA"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 42 And (ba(start_pos + i + 2) = 48 Or ba(start_pos + i + 2) = 55)
                            charset(2) = "HIRAGANA"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 43 And (ba(start_pos + i + 2) = 48 Or ba(start_pos + i + 2) = 55)
                            charset(3) = "HIRAGANA"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 40 And (ba(start_pos + i + 2) = 49 Or ba(start_pos + i + 2) = 56 Or ba(start_pos + i + 2) = 73)
                            charset(0) = "KATAKANA"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 41 And (ba(start_pos + i + 2) = 49 Or ba(start_pos + i + 2) = 56 Or ba(start_pos + i + 2) = 73)
                            charset(1) = "KATAKANA"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 42 And (ba(start_pos + i + 2) = 49 Or ba(start_pos + i + 2) = 56 Or ba(start_pos + i + 2) = 73)
                            charset(2) = "KATAKANA"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 43 And (ba(start_pos + i + 2) = 49 Or ba(start_pos + i + 2) = 56 Or ba(start_pos + i + 2) = 73)
                            charset(3) = "KATAKANA"
                            i += 2
                        ' Two-byte sets use 27 36 plus an optional slot byte. 27 36 66 fills slot
                        ' 0 in three bytes, while 27 36 41 66 fills slot 1 in four, hence i += 3
                        ' in those cases.
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 36 And (ba(start_pos + i + 2) = 57 Or ba(start_pos + i + 2) = 66)
                            charset(0) = "JIS"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 36 And ba(start_pos + i + 2) = 41 And (ba(start_pos + i + 3) = 57 Or ba(start_pos + i + 3) = 66)
                            charset(1) = "JIS"
                            i += 3
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 36 And ba(start_pos + i + 2) = 42 And (ba(start_pos + i + 3) = 57 Or ba(start_pos + i + 3) = 66)
                            charset(2) = "JIS"
                            i += 3
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 36 And ba(start_pos + i + 2) = 43 And (ba(start_pos + i + 3) = 57 Or ba(start_pos + i + 3) = 66)
                            charset(3) = "JIS"
                            i += 3
                        ' ARIB uses the same layout with final byte 59: slot 0 takes three bytes
                        ' and slots 1–3 take four.
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 36 And ba(start_pos + i + 2) = 59
                            charset(0) = "ARIB"
                            i += 2
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 36 And ba(start_pos + i + 2) = 41 And ba(start_pos + i + 3) = 59
                            charset(1) = "ARIB"
                            i += 3
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 36 And ba(start_pos + i + 2) = 42 And ba(start_pos + i + 3) = 59
                            charset(2) = "ARIB"
                            i += 3
                        Case ba(start_pos + i) = 27 And ba(start_pos + i + 1) = 36 And ba(start_pos + i + 2) = 43 And ba(start_pos + i + 3) = 59
                            charset(3) = "ARIB"
                            i += 3
                        Case Else
                            Select Case ba(start_pos + i)
                                ' Control bytes become text before any set lookup, so they decode
                                ' the same way whatever GL and GR point at.
                                Case 10
                                    rtn_string += vbLf
                                Case 13
                                    ' 13 followed by 10 adds only a carriage return and leaves the
                                    ' 10 to add the line feed on the next pass, giving one CR LF.
                                    ' A lone 13 becomes a full CR LF by itself.
                                    Select Case ba(start_pos + i + 1) = 10
                                        Case True
                                            rtn_string += vbCr
                                        Case Else
                                            rtn_string += vbCrLf
                                    End Select
                                ' Space 32 is emitted directly, so whatever set sits in GL never
                                ' sees it.
                                Case 32
                                    rtn_string += " "
                                ' Bytes 137 and 138 are consumed with no output.
                                Case 137
                                Case 138
                                Case 0 To 127
                                    ' In kana sets, bytes 119–126 are fixed marks and punctuation
                                    ' emitted directly, and Continue For skips the JIStoUnicode
                                    ' lookup below.
                                    Select Case charset(gl) = "HIRAGANA" Or charset(gl) = "KATAKANA"
                                        Case True
                                            Select Case ba(start_pos + i)
                                                Case 119
                                                    rtn_string += "ゝ"
                                                    Continue For
                                                Case 120
                                                    rtn_string += "ゞ"
                                                    Continue For
                                                Case 121
                                                    rtn_string += "ー"
                                                    Continue For
                                                Case 122
                                                    rtn_string += "。"
                                                    Continue For
                                                Case 123
                                                    rtn_string += "「"
                                                    Continue For
                                                Case 124
                                                    rtn_string += "」"
                                                    Continue For
                                                Case 125
                                                    rtn_string += "、"
                                                    Continue For
                                                Case 126
                                                    rtn_string += "・"
                                                    Continue For
                                            End Select
                                    End Select

                                    ' One-byte kana become a row code for CodeMapping: &HA400 + b
                                    ' - &H8000 equals &H2400 + b, so byte &H22 yields &H2422, and
                                    ' katakana uses row &H25. JIS and ARIB read two bytes as a
                                    ' big-endian value and step i past the second byte.
                                    Select Case charset(gl)
                                        Case "ASCII"
                                            rtn_string += Chr(ba(start_pos + i))
                                        Case "HIRAGANA"
                                            rtn_string += ChrW(cm.JIStoUnicode(&HA400 + ba(start_pos + i) - &H8000))
                                        Case "KATAKANA"
                                            rtn_string += ChrW(cm.JIStoUnicode(&HA500 + ba(start_pos + i) - &H8000))
                                        Case "JIS"
                                            rtn_string += ChrW(cm.JIStoUnicode((ba(start_pos + i) * &H100) + _
                                                                               ba(start_pos + i + 1)))
                                            i += 1
                                        Case "ARIB"
                                            rtn_string += cm.ARIBgaiji((ba(start_pos + i) * &H100) + _
                                                                       ba(start_pos + i + 1))
                                            i += 1
                                    End Select
                                Case 128 To &HFF
                                    ' GR mirrors GL with the high bit set, so the kana marks sit
                                    ' at 247–254, each 128 above its GL value.
                                    Select Case charset(gr) = "HIRAGANA" Or charset(gr) = "KATAKANA"
                                        Case True
                                            Select Case ba(start_pos + i)
                                                Case 247
                                                    rtn_string += "ゝ"
                                                    Continue For
                                                Case 248
                                                    rtn_string += "ゞ"
                                                    Continue For
                                                Case 249
                                                    rtn_string += "ー"
                                                    Continue For
                                                Case 250
                                                    rtn_string += "。"
                                                    Continue For
                                                Case 251
                                                    rtn_string += "「"
                                                    Continue For
                                                Case 252
                                                    rtn_string += "」"
                                                    Continue For
                                                Case 253
                                                    rtn_string += "、"
                                                    Continue For
                                                Case 254
                                                    rtn_string += "・"
                                                    Continue For
                                            End Select
                                    End Select

                                    ' Subtracting &H8080 strips the high bit from both bytes of
                                    ' the code. For example, GR byte &HA2 under HIRAGANA gives
                                    ' &HA4A2 - &H8080 = &H2422, the same value GL byte &H22 gives,
                                    ' and the pair &HB0 &HA1 under JIS gives &H3021, just as &H30
                                    ' &H21 would in GL; ASCII in GR simply subtracts 128.
                                    Select Case charset(gr)
                                        Case "ASCII"
                                            rtn_string += Chr(ba(start_pos + i) - 128)
                                        Case "HIRAGANA"
                                            rtn_string += ChrW(cm.JIStoUnicode(&HA400 + ba(start_pos + i) - &H8080))
                                        Case "KATAKANA"
                                            rtn_string += ChrW(cm.JIStoUnicode(&HA500 + ba(start_pos + i) - &H8080))
                                        Case "JIS"
                                            rtn_string += ChrW(cm.JIStoUnicode((ba(start_pos + i) * &H100) + _
                                                                               ba(start_pos + i + 1) - &H8080))
                                            i += 1
                                        Case "ARIB"
                                            rtn_string += cm.ARIBgaiji((ba(start_pos + i) * &H100) + _
                                                                       ba(start_pos + i + 1) - &H8080)
                                            i += 1
                                        Case Else
                                    End Select
                                Case Else
                            End Select
                    End Select
            End Select
        Next

        ' Bytes whose set has no matching decode branch add nothing, so the result can be shorter
        ' than the input even without control or escape bytes.
        Return rtn_string

    End Function

    ''' <summary>
    ''' Returns the full paths of files directly in path that match searchPattern, without
    ''' descending into subdirectories. Directory.GetFiles throws if path is missing or invalid, and
    ''' it does not guarantee the order of the names.
    ''' </summary>
    Public Function GetFiles(ByVal path As String, ByVal searchPattern As String) As String()

        Return Directory.GetFiles(path, searchPattern, SearchOption.TopDirectoryOnly)

    End Function

End Module
