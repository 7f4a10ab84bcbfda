''' <summary>The packet, the object dictionary and the object addresses.</summary>
Public Class DictionaryTests
    <Fact>
    Public Sub PacketParsesSerializesAndDisplays()
        ' As the asserts read it: MSB 0x60, LSB 0x7C, SubIndex 0, access byte 4 (ReadOK),
        ' little-endian length 04 00 = 4, then the four data bytes D2 04 00 00.
        Dim bytes As Byte() = {&H60, &H7C, &H0, &H4, &H4, &H0, &HD2, &H4, &H0, &H0}
        Dim packet As New COM_Main.RX_Pkt(bytes)
        Assert.Equal(4US, packet.DataLength)
        ' GetBytes must return exactly the parsed input, so a parse followed by a serialization is
        ' lossless.
        Assert.Equal(bytes, packet.GetBytes())
        Assert.Equal("MSB:60 LSB:7C SubIndex:0" & Environment.NewLine & "AccessFlag:ReadOK DataLength:4" &
                     Environment.NewLine & "Data:D2 04 00 00 ", packet.ToString())
        ' A packet built from a ComState has MSB 0x40, LSB and SubIndex 0, access 4, length 1 and
        ' the single data byte 2.
        Assert.Equal({CByte(&H40), CByte(0), CByte(0), CByte(4), CByte(1), CByte(0), CByte(2)},
                     New COM_Main.RX_Pkt(COM_Main.ComState.ConnectError).GetBytes())
    End Sub

    <Fact>
    Public Sub TableLooksUpVarAndArrayEntries()
        Dim homeOffset As Table.CELL = Table.Instance.Index_LUT(&H607C)
        Assert.Equal("Home Offset", homeOffset.Name)
        Assert.Equal(Table.OBType.VAR, homeOffset.ObjectCode)
        Assert.Equal({Table.DType.Datatype_i32}, homeOffset.DataType)
        Assert.Equal({Table.R_WType.ReadWrite}, homeOffset.AccessTypes)
        Assert.Equal({Table.R_WType.ReadWrite}, Table.Instance.Index_LUT(&H60FE).AccessTypes)

        ' 0x1010 is an ARRAY, so DataType and AccessTypes hold one slot per subindex from 0 to
        ' EntrySize: 32 entries give 33 slots, and slot 0 is a u8.
        Dim saveParam As Table.CELL = Table.Instance.Index_LUT(&H1010)
        Assert.Equal(Table.OBType.ARRAY, saveParam.ObjectCode)
        Assert.Equal(32, saveParam.EntrySize)
        Assert.Equal(33, saveParam.DataType.Length)
        Assert.Equal(Table.DType.Datatype_u8, saveParam.DataType(0))
        Assert.Equal(Table.DType.Datatype_u32, saveParam.DataType(32))
        Assert.Equal(Table.R_WType.ReadWrite, saveParam.AccessTypes(32))
    End Sub

    <Fact>
    Public Sub ReloadReplacesOnlyItsFiveIndexes()
        ' A fresh Table rather than Table.Instance keeps the replacements out of the tests that
        ' read the shared table.
        Dim table As New Table
        Dim cell As New Table.CELL With {.Name = "Replaced"}
        For Each index As UShort In {&H6060US, &H6061US, &H6098US, &H2005US, &H2006US}
            table.Reload(index, cell)
            Assert.Equal("Replaced", table.Index_LUT(index).Name)
        Next
        ' 0x607C is not one of the five, so Reload leaves its entry as built.
        table.Reload(&H607CUS, cell)
        Assert.Equal("Home Offset", table.Index_LUT(&H607C).Name)
    End Sub

    <Fact>
    Public Sub EveryODListMemberDecodesToAnEntryOfTheTable()
        ' Each member packs index*256 + subindex, so SaveParam is subindex 1 of 0x1010.
        Assert.Equal(&H1010 * 256 + 1, CInt(ODList.SaveParam))
        For Each member As ODList In [Enum].GetValues(GetType(ODList))
            ' Integer division recovers the index. A non-null Name marks it as present in the
            ' table, and Mod 256 gives a subindex that must lie in 0..EntrySize.
            Dim cell As Table.CELL = Table.Instance.Index_LUT(member \ 256)
            Assert.True(cell.Name IsNot Nothing, member.ToString())
            Assert.InRange(CInt(member Mod 256), 0, cell.EntrySize)
        Next
    End Sub
End Class
