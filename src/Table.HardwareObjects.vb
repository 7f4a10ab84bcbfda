Partial Public Class Table

    ''' <summary>
    ''' Writes the name, object code, highest sub-index, and per-sub-index data type and access of
    ''' each parameter in the &amp;H3000 block into Index_LUT. Every address used here must already
    ''' exist in Index_LUT. Addresses in the block that are not assigned below keep whatever they
    ''' held. Running this again rebuilds the DataType and AccessTypes arrays of each listed address
    ''' from scratch, because ReDim is used without Preserve.
    ''' </summary>
    Private Sub Table3000()


        ' Reused for every entry, so each block must set Index before it touches Index_LUT.
        ' Otherwise its writes land on the previous address.
        Dim Index As UInt16

        ' Must be manually set by programmer !!!
        Dim SubIndex As Byte


        ' SubIndex is the highest sub-index, not the number of slots. ReDim X(n) creates n + 1
        ' elements, 0 through n. Being a Byte, it cannot go above 255, and the name tables at
        ' &H3006 and &H3007 already use 255.
        Index = &H3000
        ' &HA is 10, so this entry gets 11 slots, 0 through 10. Its object code is VAR, yet slot 0
        ' is a read-only u8 and slots 1 to 10 are read/write u32, the same layout the arrays below
        ' use.
        SubIndex = &HA

        Index_LUT(Index).Name = "MCP1.DInCtrl"
        Index_LUT(Index).ObjectCode = OBType.VAR
        ' EntrySize holds the highest sub-index, the same upper bound given to the two arrays
        ' created next. Anything that counts slots from it must add one, e.g. 10 gives 11.
        Index_LUT(Index).EntrySize = SubIndex
        ' DataType and AccessTypes are parallel arrays indexed by sub-index, so both must be
        ' created with the same bound. ReDim replaces any array the entry already had, so it must
        ' come before the element writes below, never after them.
        ReDim Index_LUT(Index).DataType(SubIndex)
        ' Right after both ReDims every element holds the zero value of its enum. The writes that
        ' follow cover slots 0 through 10, so none of the eleven elements keeps that default.
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' In multi-slot entries slot 0 is read-only and describes the entry itself. The values
        ' start at sub-index 1.
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        ' Slot 0 is written before the value slots, but the order of these element writes does not
        ' matter. Only the two ReDims have to come first.
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(1) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(Index).DataType(2) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(2) = R_WType.ReadWrite
        ' Each slot gets its DataType and AccessTypes written as a pair. This keeps the two
        ' parallel arrays in step at every sub-index, which a lookup by sub-index depends on.
        Index_LUT(Index).DataType(3) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(3) = R_WType.ReadWrite
        Index_LUT(Index).DataType(4) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(4) = R_WType.ReadWrite
        Index_LUT(Index).DataType(5) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(5) = R_WType.ReadWrite
        Index_LUT(Index).DataType(6) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(6) = R_WType.ReadWrite
        Index_LUT(Index).DataType(7) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(7) = R_WType.ReadWrite
        Index_LUT(Index).DataType(8) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(8) = R_WType.ReadWrite
        Index_LUT(Index).DataType(9) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(9) = R_WType.ReadWrite
        ' Slot 10 is the top element that ReDim created for SubIndex = 10. To add an eleventh
        ' value, raise SubIndex to 11 first. Writing DataType(11) while the bound is still 10
        ' throws IndexOutOfRangeException.
        Index_LUT(Index).DataType(10) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(10) = R_WType.ReadWrite

        ' Index changes here, before SubIndex and before any Index_LUT write, so every assignment
        ' below lands on &H3001 and not on &H3000.
        Index = &H3001
        ' 5 gives six slots: slot 0 as the read-only u8, then slots 1 to 5 as read/write u32. This
        ' is the &H3000 layout with five values instead of ten.
        SubIndex = 5


        Index_LUT(Index).Name = "MCP1.DOutCtrl"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(1) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(Index).DataType(2) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(2) = R_WType.ReadWrite
        Index_LUT(Index).DataType(3) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(3) = R_WType.ReadWrite
        Index_LUT(Index).DataType(4) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(4) = R_WType.ReadWrite
        Index_LUT(Index).DataType(5) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(5) = R_WType.ReadWrite

        Index = &H3002
        SubIndex = 3

        Index_LUT(Index).Name = "MCP1.DInCnt"
        ' Every ARRAY entry in this block gives its value slots 1 to SubIndex a single type and a
        ' single access. That is what lets a loop fill them. The RECORD at &H3090 is the only
        ' entry whose value slots mix types.
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' Slot 0 is set outside the loop because the loop starts at 1. Without this pair of
        ' writes, slot 0 would keep the zero value of each enum.
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        ' Fills sub-indices 1 through SubIndex inclusive. With SubIndex = 3 it writes slots 1, 2
        ' and 3, the last of which is the top slot ReDim created. Changing SubIndex alone resizes
        ' both arrays and this loop together.
        For i = 1 To SubIndex

            ' Each of slots 1 to 3 is a u16 marked read-only, so none of these three values is
            ' writable through this entry.
            Index_LUT(Index).DataType(i) = DType.Datatype_u16
            Index_LUT(Index).AccessTypes(i) = R_WType.[ReadOnly]

        Next

        ' &H3003 goes through the same steps as &H3002. Only the bound, the name and the access of
        ' the value slots differ.
        Index = &H3003
        ' 32 gives 33 elements per array: slot 0 plus values 1 to 32. The loop writes the 32
        ' values and the slot 0 pair before it writes the remaining element, so every element is
        ' set.
        SubIndex = 32


        Index_LUT(Index).Name = "MCP1.DInFunc"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        ' Slots 1 to 32 are read/write here, while the counters at &H3002 and &H3005 are
        ' read-only.
        For i = 1 To SubIndex

            Index_LUT(Index).DataType(i) = DType.Datatype_u16
            Index_LUT(Index).AccessTypes(i) = R_WType.ReadWrite

        Next

        Index = &H3004
        SubIndex = 32


        ' Same shape as &H3003: bound 32, with u16 read/write values behind a read-only u8 slot 0.
        Index_LUT(Index).Name = "MCP1.DOutFunc"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For i = 1 To SubIndex

            Index_LUT(Index).DataType(i) = DType.Datatype_u16
            Index_LUT(Index).AccessTypes(i) = R_WType.ReadWrite

        Next

        ' Same shape as &H3002: bound 3, with three read-only u16 values after slot 0.
        Index = &H3005
        SubIndex = 3


        Index_LUT(Index).Name = "MCP1.DOutCnt"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For i = 1 To SubIndex

            Index_LUT(Index).DataType(i) = DType.Datatype_u16
            Index_LUT(Index).AccessTypes(i) = R_WType.[ReadOnly]

        Next

        Index = &H3006
        ' 255 gives 256 slots per array, 0 through 255, the largest size a Byte SubIndex allows.
        SubIndex = 255


        ' Of the 256 slots in each array, 255 are value slots. The loop below writes slots 1
        ' through 255 and the pair above it writes slot 0.
        Index_LUT(Index).Name = "MCP1.DIFuncName_LUT"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        ' Only the per-slot type is recorded here. All 255 name entries are read-only strings, and
        ' nothing in this table fixes their length.
        For i = 1 To SubIndex

            Index_LUT(Index).DataType(i) = DType.Datatype_String
            Index_LUT(Index).AccessTypes(i) = R_WType.[ReadOnly]

        Next

        ' &H3007 repeats &H3006 apart from its name: 256 slots, a read-only u8 slot 0 and 255
        ' read-only strings.
        Index = &H3007
        SubIndex = 255


        Index_LUT(Index).Name = "MCP1.DOFuncName_LUT"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For i = 1 To SubIndex

            Index_LUT(Index).DataType(i) = DType.Datatype_String
            ' The loop stops after i = 255, the top element of both arrays. No element of either
            ' array is left at its enum default.
            Index_LUT(Index).AccessTypes(i) = R_WType.[ReadOnly]

        Next

        Index = &H3010
        ' With SubIndex = 0 the entry has a single slot. Slot 0 then holds the type and access of
        ' the value itself, not a read-only count header as in the multi-slot entries.
        SubIndex = 0


        ' A single-slot VAR. EntrySize becomes 0 and each array has exactly one element, at index
        ' 0.
        Index_LUT(Index).Name = "QEPParam1.Cfg"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        ' This is read/write, whereas slot 0 of every multi-slot entry in this block is read-only.
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        ' &H3011 and &H3012 copy the &H3010 layout exactly: one read/write u16 slot.
        Index = &H3011
        SubIndex = 0


        Index_LUT(Index).Name = "QEPParam2.Cfg"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H3012
        SubIndex = 0


        Index_LUT(Index).Name = "QEPOutParam"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H3013
        SubIndex = 0


        Index_LUT(Index).Name = "MCD1_EncoderFeedBack_Pos0"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' Signed 32-bit and writable, unlike the unsigned encoder configuration words around it.
        Index_LUT(Index).DataType(0) = DType.Datatype_i32
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite


        ' Again one read/write u16, the same layout as &H3010 to &H3012.
        Index = &H3014
        SubIndex = 0


        Index_LUT(Index).Name = "MCP1_EncoderFeedBack_CfgReg"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite


        ' &H3015 is not assigned anywhere in this method, so that address keeps whatever Index_LUT
        ' held before the call.
        Index = &H3016
        SubIndex = 3


        Index_LUT(Index).Name = "EmuOutMultiplier"
        ' Bound 3 gives four elements per array. The three i32 values sit at sub-indices 1 to 3,
        ' behind the read-only u8 at slot 0.
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' Written out slot by slot rather than with a loop. The three values are signed 32-bit and
        ' read/write.
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(1) = DType.Datatype_i32
        Index_LUT(Index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(Index).DataType(2) = DType.Datatype_i32
        Index_LUT(Index).AccessTypes(2) = R_WType.ReadWrite
        Index_LUT(Index).DataType(3) = DType.Datatype_i32
        ' Slot 3 is the top element for SubIndex = 3, so all four elements of both arrays are set
        ' at this point.
        Index_LUT(Index).AccessTypes(3) = R_WType.ReadWrite

        ' &H3017 through &H3019 are skipped, as is &H3015 above.
        Index = &H301A
        SubIndex = 0


        Index_LUT(Index).Name = "MCP1_EncoderFdb_PulseWidthFilterCnt"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' In a one-slot entry the u8 at slot 0 is the value itself, and here it is writable. The
        ' same type at slot 0 of a multi-slot entry is read-only.
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H301B
        SubIndex = 0


        ' &H301B mirrors &H301A: one read/write u8 and nothing else.
        Index_LUT(Index).Name = "MCP1_EncoderAux_PulseWidthFilterCnt"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        ' The next address assigned after &H301B is &H3020. &H301C to &H301F keep their earlier
        ' contents.
        Index = &H3020
        SubIndex = 0


        Index_LUT(Index).Name = "VDC"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' The analog readings from here to &H3026 are all read-only floats, so a write request to
        ' any of them should be refused by the access check.
        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        ' &H3021 through &H3026 each repeat the &H3020 layout: EntrySize 0 and one read-only float
        ' slot.
        Index = &H3021
        SubIndex = 0


        Index_LUT(Index).Name = "VIn0"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3022
        SubIndex = 0


        Index_LUT(Index).Name = "VIn1"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3023
        SubIndex = 0


        Index_LUT(Index).Name = "Ia"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3024
        SubIndex = 0


        Index_LUT(Index).Name = "Ib"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3025
        SubIndex = 0


        Index_LUT(Index).Name = "VEncSin"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3026
        SubIndex = 0


        Index_LUT(Index).Name = "VEncCos"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        ' &H3027 to &H302F are skipped, and so are &H3031 to &H303B after this entry.
        Index = &H3030
        SubIndex = 0


        Index_LUT(Index).Name = "ForceON"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        ' A read/write u16, unlike the read-only floats just before it.
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        ' Bound 2 gives three elements: the slot 0 entry at index 0 and two float values at 1 and
        ' 2.
        Index = &H303C
        SubIndex = 2


        Index_LUT(Index).Name = "MainSupplyVoltLimit"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' Slot 0 here is a u16, not the u8 used for slot 0 in the other arrays of this block. Code
        ' reading slot 0 must go by the DataType entry rather than assume one byte.
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(1) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(1) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(2) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(2) = R_WType.[ReadOnly]

        Index = &H303D
        SubIndex = 0


        ' A single read-only u8. As in any one-slot entry, slot 0 here is the value itself.
        Index_LUT(Index).Name = "PhaseCount"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H303E
        SubIndex = 2


        Index_LUT(Index).Name = "DCBusVoltageLimit"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' Same layout as &H303C: a u16 slot 0 and two read-only float limits.
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(1) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(1) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(2) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(2) = R_WType.[ReadOnly]

        Index = &H303F
        SubIndex = 0


        Index_LUT(Index).Name = "PwrStgSpec_Feature"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' A read-only u32, like &H3046 further down. The entries between the two are read-only
        ' floats.
        Index_LUT(Index).DataType(0) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        ' &H3040 through &H3045 each hold one read-only float, the same layout as the readings at
        ' &H3020 to &H3026.
        Index = &H3040
        SubIndex = 0


        Index_LUT(Index).Name = "RegenResInt_Resistance"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3041
        SubIndex = 0


        Index_LUT(Index).Name = "RegenResInt_PwrCont"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3042
        SubIndex = 0


        Index_LUT(Index).Name = "RegenResInt_PulseEnergy"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3043
        SubIndex = 0


        Index_LUT(Index).Name = "PwrStgSpec_CurCont"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3044
        SubIndex = 0


        Index_LUT(Index).Name = "PwrStgSpec_CurPeak"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        ' &H3043 to &H3045 keep the single read-only float pattern. &H3046 switches to a u32 with
        ' the same access.
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3045
        SubIndex = 0


        Index_LUT(Index).Name = "PwrStgSpec_CurPeakTime"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3046
        SubIndex = 0


        Index_LUT(Index).Name = "PwrStgSpec_PWMFreq"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        ' Bound 2 with a loop from 1 to 2 gives two float value slots after slot 0.
        Index = &H3047
        SubIndex = 2


        Index_LUT(Index).Name = "PwrStgSpec_OVPLim"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        ' Unlike MainSupplyVoltLimit and DCBusVoltageLimit, both float limits in this array are
        ' writable.
        For i = 1 To SubIndex

            Index_LUT(Index).DataType(i) = DType.Datatype_float
            Index_LUT(Index).AccessTypes(i) = R_WType.ReadWrite

        Next

        ' &H3048 ends up with the same DataType and AccessTypes contents as &H3047, element for
        ' element. Only the Name differs.
        Index = &H3048
        SubIndex = 2

        Index_LUT(Index).Name = "RegenParam"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' Same shape as &H3047, two read/write floats behind a read-only u8 slot 0, but spelled
        ' out instead of looped.
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(1) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(Index).DataType(2) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(2) = R_WType.ReadWrite


        Index = &H3049
        SubIndex = 0


        Index_LUT(Index).Name = "RegenParam_ExtResCount"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' A single u16 that is writable, unlike the single u16 at &H3052 below, which is
        ' read-only.
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        ' &H304A to &H304F are skipped.
        Index = &H3050
        SubIndex = 0


        Index_LUT(Index).Name = "RegenData_EnergySatFactor"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' &H3050 and &H3051 are single read-only floats. &H3052 switches to a read-only u16.
        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3051
        SubIndex = 0


        Index_LUT(Index).Name = "RegenData_EnergyInt"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3052
        SubIndex = 0


        Index_LUT(Index).Name = "RegenData_StsReg"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        ' &H3053 to &H3057 are skipped. &H3058 to &H305D are six single floats, all read/write,
        ' unlike the read-only floats at &H3020 and &H3040.
        Index = &H3058
        SubIndex = 0


        Index_LUT(Index).Name = "ADCParam_IFdbLPFCoeff"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H3059
        SubIndex = 0


        Index_LUT(Index).Name = "ADCParam_VDCLPFCoeff"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H305A
        SubIndex = 0


        Index_LUT(Index).Name = "ADCParam_VIn0LPFCoeff"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H305B
        SubIndex = 0


        Index_LUT(Index).Name = "ADCParam_VIn0Offset"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H305C
        SubIndex = 0


        Index_LUT(Index).Name = "ADCParam_VIn1LPFCoeff"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H305D
        SubIndex = 0


        Index_LUT(Index).Name = "ADCParam_VIn1Offset"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        ' &H305E to &H307F are left as they were.
        Index = &H3080
        SubIndex = 0


        Index_LUT(Index).Name = "ErrMap_Enable"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' Of the four entries from &H3080 to &H3083, the first two are read/write and the last two
        ' are read-only.
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H3081
        SubIndex = 0


        Index_LUT(Index).Name = "ErrMap_CRC"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' The only u32 among &H3080 to &H3083. The other three are u16.
        Index_LUT(Index).DataType(0) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H3082
        SubIndex = 0


        Index_LUT(Index).Name = "ErrMap_Sts"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3083
        SubIndex = 0


        Index_LUT(Index).Name = "ErrMap_TableValid"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H3090
        ' 6 gives slots 0 through 6.
        SubIndex = 6


        ' This is the last entry the method writes. After it, Index and SubIndex go out of scope
        ' at End Sub with no further use.
        Index_LUT(Index).Name = "PosCompPara_Len"
        ' A RECORD, so its sub-entries do not share one type and cannot be filled with a loop like
        ' the arrays above.
        Index_LUT(Index).ObjectCode = OBType.RECORD
        ' EntrySize 6 means seven elements per array, not six.
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)

        ' Slot 0 follows the multi-slot rule: a read-only u8. Only the value slots after it differ
        ' in type.
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        ' Sub-indices 1 to 3 and 4 to 6 repeat the same pattern: one u16 followed by two i32
        ' values, all read/write.
        Index_LUT(Index).DataType(1) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(Index).DataType(2) = DType.Datatype_i32
        Index_LUT(Index).AccessTypes(2) = R_WType.ReadWrite
        Index_LUT(Index).DataType(3) = DType.Datatype_i32
        Index_LUT(Index).AccessTypes(3) = R_WType.ReadWrite
        Index_LUT(Index).DataType(4) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(4) = R_WType.ReadWrite
        Index_LUT(Index).DataType(5) = DType.Datatype_i32
        Index_LUT(Index).AccessTypes(5) = R_WType.ReadWrite
        Index_LUT(Index).DataType(6) = DType.Datatype_i32
        ' Slot 6 equals SubIndex and is the last element. All seven slots of both arrays have now
        ' been written, so none keeps the enum default.
        Index_LUT(Index).AccessTypes(6) = R_WType.ReadWrite


    End Sub
End Class
