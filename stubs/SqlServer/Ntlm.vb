' Stands in for Windows sign-in (SSPI) on SQL Server's side: answers the client's SPNEGO/NTLM
' NEGOTIATE with an NTLM CHALLENGE. The AUTHENTICATE that follows is accepted unchecked (no domain controller).

Module Ntlm
    Function Challenge(m As Byte(), off As Integer, len As Integer) As Byte()
        Dim flags As UInteger = &HE2088235UI, spnego = m(off) <> AscW("N"c)
        For i = off To off + len - 16
            If Encoding.ASCII.GetString(m, i, 8) = "NTLMSSP" & vbNullChar Then flags = BitConverter.ToUInt32(m, i + 12) : Exit For
        Next
        flags = (flags And &HE2088235UI And Not 2UI) Or &H810201UI ' + unicode, NTLM, target type domain, target info
        Dim name = Encoding.Unicode.GetBytes("VELDAVIK"), info As New List(Of Byte)
        For Each av In {(2US, name), (1US, name), (4US, Encoding.Unicode.GetBytes("veldavik")), (3US, Encoding.Unicode.GetBytes("veldavik")),
                        (7US, BitConverter.GetBytes(DateTime.UtcNow.ToFileTimeUtc())), (0US, New Byte() {})}
            info.AddRange(BitConverter.GetBytes(av.Item1)) : info.AddRange(BitConverter.GetBytes(CUShort(av.Item2.Length))) : info.AddRange(av.Item2)
        Next
        Dim c As New List(Of Byte)(Encoding.ASCII.GetBytes("NTLMSSP" & vbNullChar))
        c.AddRange(BitConverter.GetBytes(2))
        c.AddRange(Field(name.Length, 56)) : c.AddRange(BitConverter.GetBytes(flags))
        c.AddRange(Guid.NewGuid().ToByteArray().Take(8)) : c.AddRange(New Byte(7) {})
        c.AddRange(Field(info.Count, 56 + name.Length)) : c.AddRange(New Byte() {10, 0, &H61, &H4A, 0, 0, 0, 15})
        c.AddRange(name) : c.AddRange(info)
        If Not spnego Then Return c.ToArray()
        ' SPNEGO NegTokenResp: accept-incomplete, mech NTLM, responseToken
        Dim state = Der(&HA0, Der(10, New Byte() {1})), mech = Der(&HA1, Der(6, New Byte() {&H2B, 6, 1, 4, 1, &H82, &H37, 2, 2, 10}))
        Return Der(&HA1, Der(&H30, state.Concat(mech).Concat(Der(&HA2, Der(4, c.ToArray()))).ToArray()))
    End Function

    Function Field(len As Integer, offset As Integer) As Byte()
        Return BitConverter.GetBytes(CUShort(len)).Concat(BitConverter.GetBytes(CUShort(len))).Concat(BitConverter.GetBytes(offset)).ToArray()
    End Function

    Function Der(tag As Byte, body As Byte()) As Byte()
        Dim n = body.Length
        Dim head = If(n < 128, New Byte() {tag, CByte(n)}, If(n < 256, New Byte() {tag, &H81, CByte(n)}, New Byte() {tag, &H82, CByte(n >> 8), CByte(n And 255)}))
        Return head.Concat(body).ToArray()
    End Function
End Module
