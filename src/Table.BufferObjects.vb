' Fills the shared Index_LUT table with descriptions of object-dictionary style entries in the
' 0x2200 and 0x2300 index ranges, giving each a name, an object code, an entry size and
' per-subindex DataType and AccessTypes arrays. Table2200 describes two groups of five typed
' buffer entries, and Table2300 describes log-read control values, 32 log ring-buffer blocks,
' sample and segment buffers, an EM table and script-write control values. Every entry follows one
' layout: subindex 0 is a read-only header and subindexes 1 to len hold the payload. Each index
' written must already exist in Index_LUT before either method runs, or the element access fails.
Partial Public Class Table


    ''' <summary>
    ''' Writes two stack groups with the same five-entry layout. Only the payload type changes
    ''' within a group: u16, i16, u32, i32, float. The 16-bit entries get 128 payload slots and the
    ''' 32-bit ones 64, so each entry spans 256 payload bytes (128×2 = 64×4).
    ''' </summary>
    Private Sub Table2200()
        Dim Index As UInt16
        Dim len As Byte
        Dim PT As Integer

        Index = &H2200
        len = 128
        Index_LUT(Index).Name = "PT_Stack[0]"
        Index_LUT(Index).ObjectCode = OBType.VAR
        ' EntrySize stores the payload count, not the array length. Here it is 128 while the
        ' arrays below hold 129 slots.
        Index_LUT(Index).EntrySize = len
        ' ReDim with a bound of len creates len+1 elements, indexes 0 to len. That makes room for
        ' the header at 0 plus the loop's 1 To len payload. Without Preserve, ReDim replaces any
        ' arrays left from an earlier call, so running this again fully rebuilds the entry.
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        ' The header is always u16 and read-only, whatever the payload type.
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_u16
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next

        Index = &H2201
        len = 128
        ' The name is the same across 0x2200 to 0x2204, so only the index tells these entries
        ' apart. Only the payload type differs here, i16 instead of u16.
        Index_LUT(Index).Name = "PT_Stack[0]"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_i16
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next


        Index = &H2202
        ' The payload count drops to 64 because the payload is 32-bit. This keeps the 256-byte
        ' span of the 16-bit entries.
        len = 64
        Index_LUT(Index).Name = "PT_Stack[0]"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_u32
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next


        Index = &H2203
        len = 64
        Index_LUT(Index).Name = "PT_Stack[0]"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_i32
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next


        Index = &H2204
        len = 64
        Index_LUT(Index).Name = "PT_Stack[0]"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_float
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next


        ' The second group starts at 0x2208 rather than 0x2205, so 0x2205 to 0x2207 are not
        ' written by this method. It repeats the first group's five types and sizes under the name
        ' PT_Stack[1].
        Index = &H2208
        len = 128
        Index_LUT(Index).Name = "PT_Stack[1]"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_u16
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next

        Index = &H2209
        len = 128
        Index_LUT(Index).Name = "PT_Stack[1]"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_i16
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next


        Index = &H220A
        len = 64
        Index_LUT(Index).Name = "PT_Stack[1]"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_u32
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next


        Index = &H220B
        len = 64
        Index_LUT(Index).Name = "PT_Stack[1]"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_i32
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next


        Index = &H220C
        len = 64
        Index_LUT(Index).Name = "PT_Stack[1]"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_float
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next
    End Sub


    ''' <summary>
    ''' Describes log-buffer and script-transfer objects. These are single-value control entries
    ''' around two blocks of array entries, and the index ranges between them are left unwritten.
    ''' </summary>
    Private Sub Table2300()
        Dim Index As UInt16
        Dim len As Byte
        Dim n, PT As Integer

        Index = &H2300
        ' A len of 0 makes ReDim create a one-element array, so the value lives only at subindex 0
        ' and no payload loop is needed. Unlike the buffer headers, this slot is ReadWrite.
        len = 0
        Index_LUT(Index).Name = "LOGRB_Read StartIndex"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H2301
        len = 0
        Index_LUT(Index).Name = "LOGRB_Read_Cnt"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H2302
        len = 0
        Index_LUT(Index).Name = "LOGRB_Read_NowIndex"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H2303
        len = 0
        Index_LUT(Index).Name = "LOGRB_Read_Func"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        ' This is the only entry in the LOG control set whose subindex 0 is read-only, and it uses
        ' the LOG data type instead of u16.
        Index_LUT(Index).DataType(0) = DType.Datatype_LOG
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]


        ' len is set before the loop because it also fixes the block count. Index starts at 0x2304
        ' and advances once per block.
        len = 128
        Index = &H2304
        ' The / operator yields a Double, so 4096 / 128 - 1 gives 31 and n runs 0 to 31. That
        ' produces 32 blocks from 0x2304 to 0x2323, holding 32 × 128 = 4096 u32 payload slots in
        ' total. Changing len changes the block count, and the Byte type limits len to at most
        ' 255.
        For n = 0 To (4096 / len - 1)
            ' Every block gets the same name "LOGRB", so each one is told apart only by its index.
            Index_LUT(Index).Name = "LOGRB"
            Index_LUT(Index).ObjectCode = OBType.ARRAY
            Index_LUT(Index).EntrySize = len
            ' The ReDim runs inside the loop, so each block gets its own new arrays instead of
            ' sharing one.
            ReDim Index_LUT(Index).DataType(len)
            ReDim Index_LUT(Index).AccessTypes(len)
            Index_LUT(Index).DataType(0) = DType.Datatype_u16
            Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
            For PT = 1 To len
                Index_LUT(Index).DataType(PT) = DType.Datatype_u32
                Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
            Next
            ' Index moves on only after the whole entry is filled, so the next pass writes the
            ' following index.
            Index += 1
        Next


        ' The sample ring buffers differ from the log blocks: they use a u8 header, bulk-typed
        ' payload and a single entry each. Indexes 0x2324 to 0x232F between the two ranges are
        ' left unwritten.
        Index = &H2330
        len = 128
        Index_LUT(Index).Name = "LOG_SmplRB_1"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_bulk
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next

        Index = &H2331
        len = 128
        Index_LUT(Index).Name = "LOG_SmplRB_2"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_bulk
            Index_LUT(Index).AccessTypes(PT) = R_WType.ReadWrite
        Next


        Index = &H2332
        ' The EM table has 17 payload slots, and every slot is read-only, including the payload.
        len = 17
        Index_LUT(Index).Name = "LOG_EMTable"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_bulk
            Index_LUT(Index).AccessTypes(PT) = R_WType.[ReadOnly]
        Next

        ' The segment code entries share the sample buffers' u8 header and bulk payload. Their
        ' payload is read-only, though, where the sample buffers' payload is ReadWrite.
        Index = &H2333
        len = 128
        Index_LUT(Index).Name = "Segment_VMCode_1"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_bulk
            Index_LUT(Index).AccessTypes(PT) = R_WType.[ReadOnly]
        Next

        Index = &H2334
        len = 128
        Index_LUT(Index).Name = "Segment_VMCode_2"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For PT = 1 To len
            Index_LUT(Index).DataType(PT) = DType.Datatype_bulk
            Index_LUT(Index).AccessTypes(PT) = R_WType.[ReadOnly]
        Next

        ' The script-write entries at 0x2380 to 0x2383 mirror the LOG read controls at 0x2300 to
        ' 0x2303: start index, count and current index, all single u16 values.
        Index = &H2380
        len = 0
        Index_LUT(Index).Name = "Script_Write_StartIndex"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H2381
        len = 0
        Index_LUT(Index).Name = "Script_Write_Cnt"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H2382
        len = 0
        Index_LUT(Index).Name = "Script_Write_NowIndex"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        Index_LUT(Index).DataType(0) = DType.Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

        Index = &H2383
        len = 0
        Index_LUT(Index).Name = "Script_Write_Function"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = len
        ReDim Index_LUT(Index).DataType(len)
        ReDim Index_LUT(Index).AccessTypes(len)
        ' Unlike the LOG function entry, this one uses the Script data type and can be written as
        ' well as read.
        Index_LUT(Index).DataType(0) = DType.Datatype_Script
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite

    End Sub

End Class
