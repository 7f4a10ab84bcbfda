Option Strict Off

Partial Public Class Table
    ''' <summary>
    ''' Fills the Index_LUT entries for object indices 8192 to 8447 (0x2000 to 0x20FF, which matches
    ''' the method name). Every entry follows the same steps: set index, set entrysize, write name,
    ''' object code and EntrySize, size both per-sub-entry arrays, then fill each slot. Indices that
    ''' are not listed here are left untouched by this method.
    ''' </summary>
    Private Sub Table2000()
        ' index is a UInt16, so it can hold any 16-bit object index. It is the key for every
        ' Index_LUT write of the current entry. All the decimal literals assigned to it below lie
        ' between 8192 and 8447, so each one fits without overflow.
        Dim index As UInt16
        ' Byte limits an entry to 255 sub-entries after the count slot.
        Dim entrysize As Byte
        ' i is shared by the six For loops in this method, at 8207, 8259, 8260, 8354, 8355 and
        ' 8356. Each For sets i to 1 before its first pass, so a value left by one loop never
        ' carries into the next.
        Dim i As Integer

        ' Index_LUT is addressed directly by the object index, so this entry lands in the slot for
        ' 0x2000 itself. Indices in this method are written in decimal, unlike the hex literals
        ' used in Table3100.
        index = 8192
        ' entrysize must be set before the ReDim lines, because they read it. Moving it below them
        ' would size this entry's arrays with the previous entry's count.
        entrysize = 2
        ' Every field is a plain assignment, and both arrays are recreated by ReDim. Running this
        ' method a second time therefore rewrites the same entries with the same content and
        ' leaves all other slots as they were.
        Index_LUT(index).Name = "ClockMiliSecond"
        ' EntrySize stores the highest sub-index, 2 here, which is also the upper bound of the
        ' arrays sized below. A loop from 0 to EntrySize over DataType or AccessTypes therefore
        ' stays inside their bounds.
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ' ReDim takes an upper bound, not a length, so each array gets entrysize + 1 slots,
        ' numbered 0 through entrysize. Here 2 gives three slots. Slot 0 is the sub-entry count
        ' for arrays and records, and the value itself for a VAR. ReDim without Preserve discards
        ' any array already held, so this entry is defined only by the assignments that follow.
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' The count slot is u16, while elements 1 and 2 are u32, so the width of slot 0 cannot be
        ' inferred from the element type. All three slots of this entry are read-only.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(1) = DType.Datatype_u32
        Index_LUT(index).AccessTypes(1) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(2) = DType.Datatype_u32
        Index_LUT(index).AccessTypes(2) = R_WType.[ReadOnly]

        ' 8193 is 0x2001. Indices 8194 to 8196 are not assigned here, so whatever Index_LUT held
        ' for them stays as it was.
        index = 8193
        ' A VAR still gets one slot at index 0 even with entrysize 0. That slot carries the type
        ' and access of the single value.
        entrysize = 0
        Index_LUT(index).Name = "FirmwareNum"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' FirmwareNum is a single read-only u16. Its type and access live in slot 0, because a VAR
        ' has no count slot.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' 8197 is 0x2005. Its single slot holds a String instead of a fixed-width number. The only
        ' other String entry in this method is 8447, at the end.
        index = 8197
        entrysize = 0
        Index_LUT(index).Name = "Assembly Number"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_String
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' 8207 is 0x200F, and 8198 to 8206 are skipped. With entrysize 21, the ReDim lines below
        ' create 22 slots, numbered 0 through 21.
        index = 8207
        entrysize = 21
        Index_LUT(index).Name = "DriveRevision"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' The type of slot 0 is chosen per entry: u8 here, and u16 for most of the arrays below.
        Index_LUT(index).DataType(0) = DType.Datatype_u8
        ' The count slot is the only read-only u8 in this entry. Every other slot is filled by the
        ' loop that follows.
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        ' The loop runs inclusive from 1 to entrysize, matching the upper bound given to ReDim. So
        ' all 21 elements after the count slot become u16 read-only. Stopping at entrysize - 1
        ' would leave the last element without a type or access right.
        For i = 1 To entrysize
            Index_LUT(index).DataType(i) = DType.Datatype_u16
            Index_LUT(index).AccessTypes(i) = R_WType.[ReadOnly]
        Next

        ' 8208 is 0x2010. The PT_List block defines two elements, at 8208 to 8213, and indices
        ' 8214 to 8223 are not assigned by this method.
        index = 8208
        entrysize = 0
        ' Each PT_List element takes three consecutive indices in the order Index, Cmd, Sts. So
        ' element 1 starts at 8208 + 3 = 8211.
        Index_LUT(index).Name = "PT_List[0].Index"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' All six PT_List entries are u16 single values. They differ only in access: Sts is
        ' read-only, while Index and Cmd are read-write.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8209
        entrysize = 0
        Index_LUT(index).Name = "PT_List[0].Cmd"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8210
        entrysize = 0
        Index_LUT(index).Name = "PT_List[0].Sts"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        ' Sts is read-only, while Index and Cmd for the same element are read-write.
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' Element 1 starts at 8211, three indices after element 0, and repeats its layout exactly.
        index = 8211
        entrysize = 0
        Index_LUT(index).Name = "PT_List[1].Index"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8212
        entrysize = 0
        Index_LUT(index).Name = "PT_List[1].Cmd"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8213
        entrysize = 0
        Index_LUT(index).Name = "PT_List[1].Sts"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' Logging entries fill 8224 to 8235 with no gaps.
        index = 8224
        ' 8224 is 0x2020. In the range 8224 to 8235, every single value and every array element is
        ' u16, except the float elements of LOG_TigLvl.
        entrysize = 0
        Index_LUT(index).Name = "LOG_FSM"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        ' LOG_FSM and LOG_ChCnt are writable single values, unlike the read-only state entries at
        ' 8233 to 8235.
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8225
        entrysize = 0
        Index_LUT(index).Name = "LOG_ChCnt"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8226
        ' entrysize 8 gives nine slots: a read-only count at 0 and eight read-write u16 elements.
        ' Each slot is written out one by one, so changing entrysize here also means adding or
        ' removing assignment lines.
        entrysize = 8
        Index_LUT(index).Name = "LOG_ChSrc[]"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' The count slot here is u8, while LOG_TigType, LOG_TigCh, LOG_TigLvl and VM1_BP use u16
        ' count slots. Element k is stored at DataType(k) and AccessTypes(k), so the first element
        ' sits at slot 1, not slot 0.
        Index_LUT(index).DataType(0) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(1) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(index).DataType(2) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(2) = R_WType.ReadWrite
        Index_LUT(index).DataType(3) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(3) = R_WType.ReadWrite
        Index_LUT(index).DataType(4) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(4) = R_WType.ReadWrite
        Index_LUT(index).DataType(5) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(5) = R_WType.ReadWrite
        Index_LUT(index).DataType(6) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(6) = R_WType.ReadWrite
        Index_LUT(index).DataType(7) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(7) = R_WType.ReadWrite
        Index_LUT(index).DataType(8) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(8) = R_WType.ReadWrite

        ' 8227 is 0x2023. LOG_TigType and LOG_TigCh have identical layouts: a read-only u16 count
        ' and one read-write u16 element.
        index = 8227
        entrysize = 1
        ' One element after the count slot, so the arrays hold two slots.
        Index_LUT(index).Name = "LOG_TigType[]"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(1) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(1) = R_WType.ReadWrite

        index = 8228
        entrysize = 1
        Index_LUT(index).Name = "LOG_TigCh[]"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(1) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(1) = R_WType.ReadWrite

        index = 8229
        entrysize = 2
        ' Elements 1 and 2 are float, unlike the u16 entries around it.
        Index_LUT(index).Name = "LOG_TigLvl[]"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' The count slot stays a read-only u16 even though the elements are float. Only slots 1
        ' and 2 take the float type.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(1) = DType.Datatype_float
        Index_LUT(index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(index).DataType(2) = DType.Datatype_float
        Index_LUT(index).AccessTypes(2) = R_WType.ReadWrite

        ' 8230 to 8232 are plain read-write u16 values. From 8233 onward, the logging values
        ' become read-only.
        index = 8230
        entrysize = 0
        Index_LUT(index).Name = "LOG_PreTrigCnt"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8231
        entrysize = 0
        Index_LUT(index).Name = "LOG_ClkDiv"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8232
        entrysize = 0
        Index_LUT(index).Name = "LOG_SmplCnt"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8233
        entrysize = 0
        ' Read-only, like LOG_RBStart and LOG_RBIndex after it, while the other logging values are
        ' read-write.
        Index_LUT(index).Name = "LOG_SmpleDone"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' LOG_SmpleDone is the first of the three read-only logging values. The two after it use
        ' the same u16 type and read-only access.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        index = 8234
        entrysize = 0
        Index_LUT(index).Name = "LOG_RBStart"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        index = 8235
        entrysize = 0
        Index_LUT(index).Name = "LOG_RBIndex"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' 8256 is 0x2040. Entries through 8265 are single values or arrays, as described by their
        ' names.
        index = 8256
        entrysize = 0
        Index_LUT(index).Name = "VM1_FSM"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' VM1_FSM and VM1_StepNum are both read-write u16 single values.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8257
        entrysize = 0
        Index_LUT(index).Name = "VM1_StepNum"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8258
        ' Nine slots, written out one by one: a u16 read-only count at 0 and eight read-write u16
        ' elements.
        entrysize = 8
        Index_LUT(index).Name = "VM1_BP[]"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' LOG_ChSrc also has eight u16 elements, but its count slot is u8. Here the count slot is
        ' u16.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(1) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(index).DataType(2) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(2) = R_WType.ReadWrite
        Index_LUT(index).DataType(3) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(3) = R_WType.ReadWrite
        Index_LUT(index).DataType(4) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(4) = R_WType.ReadWrite
        Index_LUT(index).DataType(5) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(5) = R_WType.ReadWrite
        Index_LUT(index).DataType(6) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(6) = R_WType.ReadWrite
        Index_LUT(index).DataType(7) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(7) = R_WType.ReadWrite
        Index_LUT(index).DataType(8) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(8) = R_WType.ReadWrite

        index = 8259
        ' 32 elements plus the count slot give 33 slots. VM1_IR elements are i32 and VM1_FR
        ' elements are float, and both are read-write.
        entrysize = 32
        Index_LUT(index).Name = "VM1_IR[]"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        ' The loop fills slots 1 to 32 with read-write i32. Together with the count slot set
        ' above, all 33 slots created by ReDim are assigned.
        For i = 1 To entrysize
            Index_LUT(index).DataType(i) = DType.Datatype_i32
            Index_LUT(index).AccessTypes(i) = R_WType.ReadWrite
        Next

        ' 8260 matches 8259 in size, count slot and access. Only the element type changes, from
        ' i32 to float.
        index = 8260
        entrysize = 32
        Index_LUT(index).Name = "VM1_FR[]"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        For i = 1 To entrysize
            Index_LUT(index).DataType(i) = DType.Datatype_float
            Index_LUT(index).AccessTypes(i) = R_WType.ReadWrite
        Next

        ' 8261 is 0x2045. In the group 8261 to 8265, the read-only u16 values are HaveCode and
        ' CodeType at 8265.
        index = 8261
        entrysize = 0
        Index_LUT(index).Name = "HaveCode"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        index = 8262
        entrysize = 0
        ' This and VMRAM_Address are u32 read-only, while VMData_CRC below is u32 read-write.
        Index_LUT(index).Name = "VMFlash_Address"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' The address entries at 8262 and 8263 hold one u32 each and have no sub-entries.
        Index_LUT(index).DataType(0) = DType.Datatype_u32
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        index = 8263
        entrysize = 0
        Index_LUT(index).Name = "VMRAM_Address"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u32
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' 8264 is the only writable one of the three u32 values at 8262 to 8264.
        index = 8264
        entrysize = 0
        Index_LUT(index).Name = "VMData_CRC"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u32
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8265
        entrysize = 0
        Index_LUT(index).Name = "CodeType"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' 8272 is 0x2050. Indices 8273 and 8274 are not defined by this method.
        index = 8272
        entrysize = 0
        Index_LUT(index).Name = "HB_FSM"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' HB_FSM is a read-write u16, like the other FSM entries in this method, LOG_FSM and
        ' VM1_FSM.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        ' 8275 is 0x2053, the next index this method assigns after 8272.
        index = 8275
        ' Two read-write u16 elements after a read-only u16 count.
        entrysize = 2
        Index_LUT(index).Name = "HB_BeatPeriod[]"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' The count slot is a read-only u16, and both beat period elements below it are writable
        ' u16.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(1) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(index).DataType(2) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(2) = R_WType.ReadWrite

        ' 8276 is 0x2054. With entrysize 0, the ReDim lines create a single slot, as they do for a
        ' VAR, even though the object code is RECORD.
        index = 8276
        entrysize = 0
        Index_LUT(index).Name = "HB_Buf"
        ' This RECORD declares no sub-entries. Its single slot carries the composite Heartbeat
        ' type with NoAccess instead of a list of typed fields.
        Index_LUT(index).ObjectCode = OBType.RECORD
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' Datatype_Heartbeat and NoAccess appear only in this entry within this method.
        Index_LUT(index).DataType(0) = DType.Datatype_Heartbeat
        Index_LUT(index).AccessTypes(0) = R_WType.NoAccess

        ' 8288 is 0x2060 and 8296 is 0x2068. Each of these holds a single read-only u16.
        index = 8288
        entrysize = 0
        Index_LUT(index).Name = "Do0_Pin_cnt"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' Do0_Pin_cnt and Di0_Pin_cnt are both read-only u16 single values.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' 8296 is 8288 + 8, and the indices between the two pin counts are left unassigned.
        index = 8296
        entrysize = 0
        Index_LUT(index).Name = "Di0_Pin_cnt"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' The digital I/O words are u32. The Output1 value and Input1 are read-only; the Output1
        ' reference and both Inverse entries are read-write.
        index = 8304
        entrysize = 0
        Index_LUT(index).Name = "DIOData_Output1"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u32
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' 8305 is 0x2071, directly after the output value at 0x2070.
        index = 8305
        entrysize = 0
        Index_LUT(index).Name = "DIOData_Output1Ref"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u32
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        ' 8312 is 0x2078, eight above the output value at 8304.
        index = 8312
        entrysize = 0
        Index_LUT(index).Name = "DIOData_Input1"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u32
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' 8320 is 0x2080 and 8328 is 0x2088. Both Inverse words are read-write u32.
        index = 8320
        entrysize = 0
        Index_LUT(index).Name = "Output1_Inverse"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u32
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8328
        entrysize = 0
        Index_LUT(index).Name = "Input1_Inverse"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u32
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        ' The commands from 8336 to 8341 are single u16 values, and all of them are read-write.
        index = 8336
        entrysize = 0
        Index_LUT(index).Name = "ExecutePhasing"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' 8336 is 0x2090. Each command entry from here to 8341 has the same shape: one slot, u16,
        ' ReadWrite.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8337
        entrysize = 0
        Index_LUT(index).Name = "ExecuteHoming"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8338
        entrysize = 0
        Index_LUT(index).Name = "EnableAxis"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8339
        entrysize = 0
        Index_LUT(index).Name = "MoveToHome"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8340
        entrysize = 0
        Index_LUT(index).Name = "ExecuteVM"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        ' 8341 is 0x2095 and is the last command entry. Indices 8342 and 8343 are not assigned.
        index = 8341
        entrysize = 0
        Index_LUT(index).Name = "RdyEnableAxis"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8344
        ' Elements 1 to 3 are signed 8-bit, the only i8 sub-entries in this range. The count slot
        ' is u8.
        entrysize = 3
        Index_LUT(index).Name = "OpModeArray"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' The count slot is u8, as in DriveRevision and LOG_ChSrc. The three elements are writable
        ' i8.
        Index_LUT(index).DataType(0) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(1) = DType.Datatype_i8
        Index_LUT(index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(index).DataType(2) = DType.Datatype_i8
        Index_LUT(index).AccessTypes(2) = R_WType.ReadWrite
        Index_LUT(index).DataType(3) = DType.Datatype_i8
        Index_LUT(index).AccessTypes(3) = R_WType.ReadWrite

        ' Index and count are read-only u16 values.
        index = 8352
        entrysize = 0
        Index_LUT(index).Name = "Driver Error Record Index"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' 8352 is 0x20A0. The record index and the record count are each a single read-only u16.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        index = 8353
        entrysize = 0
        Index_LUT(index).Name = "Driver Error Record Count"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        index = 8354
        ' The three error record arrays at 8354 to 8356 each declare 16 read-only elements after a
        ' u16 count slot. Only the element type differs: u16, then u32, then u16.
        entrysize = 16
        Index_LUT(index).Name = "Driver Error Record FIFO"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        ' The count slot of each error record array is a read-only u16, the same as its
        ' neighbours.
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        ' With entrysize 16, the loop writes slots 1 to 16. Slot 0 was set just above, so all 17
        ' slots are typed.
        For i = 1 To entrysize
            Index_LUT(index).DataType(i) = DType.Datatype_u16
            Index_LUT(index).AccessTypes(i) = R_WType.[ReadOnly]
        Next

        index = 8355
        entrysize = 16
        Index_LUT(index).Name = "Driver Error Record ms"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        ' The bounds are the same as in the FIFO loop, but each element is u32, so this array
        ' holds wider values than the arrays on either side of it.
        For i = 1 To entrysize
            Index_LUT(index).DataType(i) = DType.Datatype_u32
            Index_LUT(index).AccessTypes(i) = R_WType.[ReadOnly]
        Next

        index = 8356
        entrysize = 16
        Index_LUT(index).Name = "Driver Error Record Day"
        Index_LUT(index).ObjectCode = OBType.ARRAY
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        ' This array matches the FIFO array at 8354 in every slot: u16 elements, all read-only.
        For i = 1 To entrysize
            Index_LUT(index).DataType(i) = DType.Datatype_u16
            Index_LUT(index).AccessTypes(i) = R_WType.[ReadOnly]
        Next

        ' 8368 is 0x20B0. Indices 8357 to 8367 are not assigned by this method.
        index = 8368
        entrysize = 0
        ' Communication settings at 8368 to 8370 are read-write u16 values.
        Index_LUT(index).Name = "ComParam_RS232Baud"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' The RS232 baud, CAN baud and CAN address entries all share this one-slot read-write u16
        ' shape.
        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8369
        entrysize = 0
        Index_LUT(index).Name = "ComParam_CANBaud"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8370
        entrysize = 0
        Index_LUT(index).Name = "ComParam_CANAddress"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u16
        Index_LUT(index).AccessTypes(0) = R_WType.ReadWrite

        index = 8384
        ' Slots 0 to 8, all assigned below; only 5 and 8 are read-write.
        entrysize = 8
        Index_LUT(index).Name = "LSS_Status"
        Index_LUT(index).ObjectCode = OBType.RECORD
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' Every slot of LSS_Status is u8, including slot 0. When editing one slot, keep DataType
        ' and AccessTypes at the same sub-index in step.
        Index_LUT(index).DataType(0) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(1) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(1) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(2) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(2) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(3) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(3) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(4) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(4) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(5) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(5) = R_WType.ReadWrite
        Index_LUT(index).DataType(6) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(6) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(7) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(7) = R_WType.[ReadOnly]
        Index_LUT(index).DataType(8) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(8) = R_WType.ReadWrite

        ' 8385 is 0x20C1, directly after LSS_Status.
        index = 8385
        entrysize = 0
        ' A single read-only u8, typed like the LSS_Status slots above it.
        Index_LUT(index).Name = "NMT_FSA_state"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        Index_LUT(index).DataType(0) = DType.Datatype_u8
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

        ' 8447 is 0x20FF, the top of this method's range. Its value is a read-only String.
        index = 8447
        entrysize = 0
        Index_LUT(index).Name = "Non-exist ODList"
        Index_LUT(index).ObjectCode = OBType.VAR
        Index_LUT(index).EntrySize = entrysize
        ReDim Index_LUT(index).DataType(entrysize)
        ReDim Index_LUT(index).AccessTypes(entrysize)

        ' Like Assembly Number at 8197, this String entry has no sub-entries. The method ends
        ' after it, so it assigns nothing above 0x20FF.
        Index_LUT(index).DataType(0) = DType.Datatype_String
        Index_LUT(index).AccessTypes(0) = R_WType.[ReadOnly]

    End Sub

End Class
