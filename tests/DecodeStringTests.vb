<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class DecodeStringTests

    ' decodeString reads ahead of the last byte, as OpenFiles' 65537-byte buffers allow.
    Private Shared Function Decode(ParamArray bytes() As Integer) As String
        Dim buf(bytes.Length + 8) As Byte
        For i As Integer = 0 To bytes.Length - 1
            buf(i) = CByte(bytes(i))
        Next
        Return rplsViewerProc.decodeString(buf, bytes.Length, 0)
    End Function

    <Fact>
    Public Sub GRHiraganaAndItsFixedSymbols()
        Assert.Equal("あいゝゞー。「」、・",
                     Decode(&HA2, &HA4, &HF7, &HF8, &HF9, &HFA, &HFB, &HFC, &HFD, &HFE))
    End Sub

    <Fact>
    Public Sub LockingShiftsToTheAlphanumericSetAndBack()
        Assert.Equal("AB亜", Decode(14, &H41, &H42, 15, &H30, &H21))
    End Sub

    <Fact>
    Public Sub SingleShiftsCoverOneCharacter()
        Assert.Equal("あ亜ア", Decode(25, &H22, &H30, &H21, 29, &H22))
    End Sub

    <Fact>
    Public Sub DesignationEscapes()
        Assert.Equal("A", Decode(27, &H28, &H4A, &H41))
        ' The ARIB set gives its symbol, and a code it does not define gives the JIS character.
        Assert.Equal("🅊亜", Decode(27, &H24, &H3B, &H7A, &H50, &H30, &H21))
        Assert.Equal(Decode(&H7A, &H27), Decode(27, &H24, &H3B, &H7A, &H27))
    End Sub

    <Fact>
    Public Sub LineEndsSpaceAndDroppedBytes()
        Assert.Equal("A" & vbCrLf & "B" & vbCrLf & "C D",
                     Decode(14, &H41, 13, 10, &H42, 13, &H43, 137, 32, 138, &H44))
    End Sub

End Class
