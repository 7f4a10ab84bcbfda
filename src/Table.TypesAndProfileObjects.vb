Partial Public Class Table

    ''' <summary>
    ''' The values read as bits. ReadWrite is ReadOnly Or WriteOnly (1 Or 2 = 3), and the two
    ''' extended kinds keep both low bits set: 7 = 3 Or 4 and 11 = 3 Or 8. A test of the form (x And
    ''' 3) = 3 therefore matches them as well as ReadWrite. No member is 0, which is what an
    ''' AccessTypes slot holds if ReDim sizes it but nothing assigns it.
    ''' </summary>
    Public Enum R_WType
        ''' <summary>
        ''' Bit 0 alone. (x And 1) = 1 holds for ReadOnly, ReadWrite, ReadWriteRead and
        ''' ReadWriteWrite, because 1, 3, 7 and 11 are all odd. A bit test for reading therefore
        ''' accepts four of the six members, while an equality test accepts only this one.
        ''' </summary>
        [ReadOnly] = 1
        ''' <summary>
        ''' Bit 1 alone. (x And 2) = 2 holds for 2, 3, 7 and 11, so this bit test also accepts four
        ''' members. Table6000 never assigns WriteOnly.
        ''' </summary>
        [WriteOnly] = 2
        ''' <summary>
        ''' In Table6000 slot 0 of every VAR entry gets either this or ReadOnly. Slots 1 and 2 of
        ''' each of its three ARRAY entries all get this value.
        ''' </summary>
        ReadWrite = 3
        ''' <summary>
        ''' Bit 2 alone, with bits 0 and 1 clear, so (x And 3) is 0 here. ReadWriteRead also has bit
        ''' 2 set (7 And 4 = 4), so (x And 4) = 4 matches both NoAccess and ReadWriteRead; only an
        ''' equality test tells them apart.
        ''' </summary>
        NoAccess = 4
        ''' <summary>
        ''' Binary 0000 0111, that is ReadWrite plus bit 2. It differs from ReadWriteWrite only in
        ''' which of bits 2 and 3 is set: (x And 12) is 4 for this member and 8 for ReadWriteWrite.
        ''' </summary>
        ReadWriteRead = 7 'Read Write Read
        ''' <summary>
        ''' The largest member, 11, still fits in four bits. Table6000 assigns neither of the two
        ''' extended kinds.
        ''' </summary>
        ReadWriteWrite = 11 '0000 1011,Read Write Write 
    End Enum

    ''' <summary>
    ''' Zero is Datatype_Null, so a DataType slot that ReDim sizes and nothing assigns reads as
    ''' Datatype_Null rather than failing.
    ''' </summary>
    Public Enum DType
        ''' <summary>
        ''' Table6000 never assigns Datatype_Null. After it runs, this value in a slot of one of its
        ''' entries can only mean a slot that was sized but not filled.
        ''' </summary>
        Datatype_Null = 0
        ''' <summary>
        ''' Every member has an explicit number, so reordering these lines changes no value. The
        ''' numbers run 0 to 15 with no gaps, so casting any integer in that range to DType gives a
        ''' named member, and any other integer gives an unnamed value.
        ''' </summary>
        Datatype_u8 = 1
        Datatype_i8 = 2
        ''' <summary>
        ''' Table6000 gives u16 to slot 0 of each of its three ARRAY entries and to eleven of its
        ''' VAR entries.
        ''' </summary>
        Datatype_u16 = 3
        ''' <summary>
        ''' Table6000 gives i16 to nine VAR entries: &amp;H6007, &amp;H605A to &amp;H605E,
        ''' &amp;H6071, &amp;H6074 and &amp;H6077.
        ''' </summary>
        Datatype_i16 = 4
        ''' <summary>
        ''' Table6000 gives u32 to thirteen VAR entries and to slots 1 and 2 of &amp;H6099.
        ''' </summary>
        Datatype_u32 = 5
        ''' <summary>
        ''' Table6000 gives i32 to eight VAR entries and to slots 1 and 2 of both &amp;H607B and
        ''' &amp;H607D.
        ''' </summary>
        Datatype_i32 = 6
        ''' <summary>
        ''' Table6000 assigns none of the members from here to the end of the list, and it never
        ''' assigns Datatype_u8. It uses only u16, i8, i16, u32 and i32.
        ''' </summary>
        Datatype_float = 7
        Datatype_Func = 8
        Datatype_String = 9
        Datatype_Heartbeat = 10
        Datatype_Script = 11
        Datatype_LOG = 12
        Datatype_Char = 13
        Datatype_bulk = 14
        Datatype_DOMAIN = 15
    End Enum

    ''' <summary>
    ''' No member is 0, so the default ObjectCode of an unfilled CELL matches none of them.
    ''' </summary>
    Public Enum OBType
        ''' <summary>
        ''' &amp;H7, &amp;H8 and &amp;H9 are 7, 8 and 9. Table6000 writes 47 entries: 44 of them VAR
        ''' with EntrySize 0, and 3 of them ARRAY with EntrySize 2.
        ''' </summary>
        VAR = &H7
        ARRAY = &H8
        ''' <summary>
        ''' Table6000 never assigns RECORD.
        ''' </summary>
        RECORD = &H9
    End Enum

    ''' <summary>
    ''' A value type. Assigning a field through Index_LUT(AccessIndex) changes the array element in
    ''' place, because an array element is a variable. The same field assignment on a property or a
    ''' List(Of CELL) item would target a copy, and the compiler rejects it. Copying a CELL into a
    ''' local copies the array references, not the arrays, so both copies share DataType and
    ''' AccessTypes.
    ''' </summary>
    Public Structure CELL
        ''' <summary>
        ''' Nothing until a block assigns it, so an unfilled CELL has a Nothing Name. Names are
        ''' stored exactly as the literals are written, such as the trailing asterisk on &amp;H6064.
        ''' </summary>
        Public Name As String 'name of entry
        Public ObjectCode As OBType ' Object Code
        ''' <summary>
        ''' Highest sub-index, not the number of sub-entries: 0 for a VAR, 2 for an ARRAY with
        ''' sub-indices 0 to 2. The two arrays below hold EntrySize + 1 slots.
        ''' </summary>
        Public EntrySize As Integer
        ''' <summary>
        ''' One slot per sub-index, so position n describes sub-index n and the length is EntrySize
        ''' + 1.
        ''' </summary>
        Public DataType() As DType
        ''' <summary>
        ''' Parallel to DataType: both must have the same length, and position n means the same
        ''' sub-index in each.
        ''' </summary>
        Public AccessTypes() As R_WType
    End Structure

    ''' <summary>
    ''' Fills the entries for object indices &amp;H6000 to &amp;H60FF; other indices are left as
    ''' they are. Every block keeps the same order: set AccessIndex and AccessSub, set the scalar
    ''' fields, ReDim both arrays, then fill every slot. Writing the same index twice replaces the
    ''' whole entry, because ReDim without Preserve drops the earlier arrays.
    ''' </summary>
    Private Sub Table6000()
        ' UShort covers every 16-bit object index from 0 to &HFFFF. Index_LUT has to be at least
        ' as long as the largest index used here.
        Dim AccessIndex As UShort
        ' Byte limits the highest sub-index to 255, so an entry has at most 256 slots.
        Dim AccessSub As Byte
        '***** Table 6000 begin *****

        '*********************************************************************************************
        '**************************************0x6000*************************************************
        '*********************************************************************************************
        AccessIndex = &H6007     '24583
        ' Reset in every block because the variable is shared between blocks. If a block after an
        ' ARRAY entry such as &H607B left this out, it would record EntrySize 2 and size its
        ' arrays for three slots.
        AccessSub = 0
        ' The three scalar fields can be assigned in any order and give the same entry. Only the
        ' two ReDims have a fixed place, because they must come before the slot writes.
        Index_LUT(AccessIndex).Name = "Abort Option"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        ' Taken from AccessSub so that EntrySize and the array lengths below always agree.
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ' VB ReDim takes the upper bound, so ReDim x(0) gives one slot and ReDim x(2) gives three.
        ' Both ReDims must come before the slot assignments. Until then the arrays are Nothing,
        ' and writing DataType(0) would throw NullReferenceException.
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ' AccessTypes is sized from the same AccessSub as DataType, so the two arrays stay
        ' parallel. Sizing either one from its own literal could leave them with different
        ' lengths.
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        ' For a VAR entry, slot 0 describes the value itself.
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i16
        ' ReadWrite is 3, so this slot passes both the bit-0 test and the bit-1 test described on
        ' R_WType.
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        ' &H605A to &H605E are five consecutive indices, 24666 to 24670. All five get the same
        ' one-slot i16 ReadWrite VAR layout as &H6007, and only Name differs between them.
        AccessIndex = &H605A     '24666
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "QickStop Option"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H605B     '24667
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "ShutDown Option"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H605C     '24668
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Disable Option"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H605D     '24669
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Halt Option"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H605E     '24670
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Fault Option"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        '****************************************************************************************************

        AccessIndex = &H603F     '24639
        ' &H603F is lower than the indices written just before it. Each block writes only
        ' Index_LUT(AccessIndex) and reads no other entry, so the order of the blocks has no
        ' effect on the finished table.
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "ErrorState"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        ' A VAR has only slot 0, so ReadOnly here describes the whole entry.
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly

        AccessIndex = &H6040      '24640
        AccessSub = 0
        ' &H6040 and &H6041 are consecutive indices, 24640 and 24641, and both are u16 VARs. They
        ' differ only in access: ReadWrite here and ReadOnly at &H6041.
        Index_LUT(AccessIndex).Name = "Controlword"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6041      '24641
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Statusword"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly
        '**********************************************************************************************************

        AccessIndex = &H6060     '24672
        AccessSub = 0
        ' &H6060 and &H6061 are i8 entries. The only other i8 entry in this method is &H6098.
        Index_LUT(AccessIndex).Name = "Modes of operation"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i8
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6061     '24673
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "ModeOfOperation display"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i8
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly
        '***********************************************************************************************************

        AccessIndex = &H6062     '24674
        AccessSub = 0
        ' This method writes &H6062 and then &H6064, so it never touches Index_LUT(&H6063).
        Index_LUT(AccessIndex).Name = "PosDemand"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly

        AccessIndex = &H6064     '24676
        AccessSub = 0
        ' The asterisk is part of the stored Name string.
        Index_LUT(AccessIndex).Name = "Position actual value*"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly

        AccessIndex = &H6065     '24677
        AccessSub = 0
        ' &H6065 to &H6068 alternate between u32 and u16, all ReadWrite. &H6065 and &H6067 are
        ' u32; &H6066 and &H6068 are u16.
        Index_LUT(AccessIndex).Name = "Position Err Window"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6066     '24678
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Position Err Priod"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6067     '24679
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Position Reach Window"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6068     '24680
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Position Reach Priod"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        '***************************************************************************************************************

        AccessIndex = &H606B     '24683
        AccessSub = 0
        ' &H6069 and &H606A are not written. The next entry after &H6068 is &H606B, an i32
        ' ReadOnly VAR like &H606C after it.
        Index_LUT(AccessIndex).Name = "Velocity demand value"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly

        AccessIndex = &H606C     '24684
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Velocity actual value"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly

        AccessIndex = &H606D     '24685
        AccessSub = 0
        ' &H606D to &H6070 are four consecutive u16 ReadWrite VARs, indices 24685 to 24688.
        Index_LUT(AccessIndex).Name = "Velocity Reach Window"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H606E     '24686
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Velocity Reach Period"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H606F     '24687
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Velocity Thershold Window"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6070     '24688
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Velocity Thershold Period"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        '*************************************************************************************************************

        AccessIndex = &H6071     '24689
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Target Torque"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6073     '24691
        AccessSub = 0
        ' &H6072 is not written, and neither are &H6076, &H6078 or &H6079 further on. Those slots
        ' keep whatever they held before this method ran.
        Index_LUT(AccessIndex).Name = "Current Continuous"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6074      '24692
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Current demand value"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i16
        ' &H6074 and &H6077 are i16 ReadOnly. Their neighbours &H6073 (u16) and &H6075 (u32) are
        ' unsigned and ReadWrite.
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly

        AccessIndex = &H6075      '24693
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Current Peak"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6077     '24695
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Current actual value"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly

        '*************************************************************************************************************

        AccessIndex = &H607A     '24698
        AccessSub = 0
        ' An i32 ReadWrite VAR, the same data type and access as the two value slots of &H607B
        ' that follow.
        Index_LUT(AccessIndex).Name = "Target Position"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H607B      '24699
        ' With AccessSub = 2 the arrays get three slots: sub-index 0 plus two value slots.
        AccessSub = 2
        ' Trace with AccessSub = 2: EntrySize becomes 2, each ReDim gives indices 0, 1 and 2, and
        ' the six slot assignments below fill all three positions of both arrays.
        Index_LUT(AccessIndex).Name = "Position range limit"
        ' ARRAY goes together with a nonzero AccessSub here; every VAR in this method uses 0.
        Index_LUT(AccessIndex).ObjectCode = OBType.ARRAY
        ' A loop over sub-index n from 0 to EntrySize covers exactly the slots filled here, 0, 1
        ' and 2. For a VAR the same loop covers slot 0 only.
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        ' Sub-index 0 of each ARRAY entry in this method is u16 and ReadOnly, and sub-indices 1
        ' and 2 carry the values.
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly
        Index_LUT(AccessIndex).DataType(1) = DType.Datatype_i32
        Index_LUT(AccessIndex).AccessTypes(1) = R_WType.ReadWrite
        ' The highest slot written is 2, equal to AccessSub. A further sub-index would need
        ' AccessSub raised first, or its assignment throws IndexOutOfRangeException.
        Index_LUT(AccessIndex).DataType(2) = DType.Datatype_i32
        Index_LUT(AccessIndex).AccessTypes(2) = R_WType.ReadWrite

        AccessIndex = &H607C     '24700
        AccessSub = 0
        ' A one-slot i32 ReadWrite VAR. It sits between the two ARRAY entries &H607B and &H607D.
        Index_LUT(AccessIndex).Name = "Home Offset"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H607D     '24701
        ' &H607D matches &H607B in everything but Name: three slots, with u16 ReadOnly at 0 and
        ' i32 ReadWrite at 1 and 2.
        AccessSub = 2
        Index_LUT(AccessIndex).Name = "Software position limit"
        Index_LUT(AccessIndex).ObjectCode = OBType.ARRAY
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly
        Index_LUT(AccessIndex).DataType(1) = DType.Datatype_i32
        Index_LUT(AccessIndex).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(AccessIndex).DataType(2) = DType.Datatype_i32
        Index_LUT(AccessIndex).AccessTypes(2) = R_WType.ReadWrite

        '*************************************************************************************************************

        AccessIndex = &H607F      '24703
        AccessSub = 0
        ' &H607F, &H6081 to &H6085 and &H6087 are all u32 ReadWrite VARs. &H6080 and &H6086 are
        ' not written.
        Index_LUT(AccessIndex).Name = "Application maximum Velocity"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6081      '24705
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Profile Max velocity"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6082      '24706
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Profile End Velocity"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6083      '24707
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Profile acceleration"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6084      '24708
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Profile deceration"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6085      '24709
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Qick stop deceleration"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6087     '24711
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "Torque slope"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        '********************************************************************************************************************

        AccessIndex = &H6098     '24728
        AccessSub = 0
        ' &H6088 to &H6097 are not written. After &H6087 the next entry is &H6098, an i8 ReadWrite
        ' VAR.
        Index_LUT(AccessIndex).Name = "Home Method"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i8
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H6099     '24729
        AccessSub = 2
        ' This is the third and last ARRAY entry in the method. AccessSub = 2 again, so EntrySize
        ' is 2 and both arrays hold slots 0 to 2.
        Index_LUT(AccessIndex).Name = "Home Speed"
        Index_LUT(AccessIndex).ObjectCode = OBType.ARRAY
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly
        ' Both value slots of this ARRAY are u32, unlike the i32 pairs of &H607B and &H607D.
        Index_LUT(AccessIndex).DataType(1) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(AccessIndex).DataType(2) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(2) = R_WType.ReadWrite

        AccessIndex = &H609A     '24730
        AccessSub = 0
        ' Back to a one-slot VAR after the reset to 0. Its u32 ReadWrite slot matches the value
        ' slots of &H6099 just before it.
        Index_LUT(AccessIndex).Name = "Home Acceration"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        '******************************************************************************************************************
        AccessIndex = &H60F2     '24818
        AccessSub = 0
        ' &H609B to &H60F1 are not written. &H60F2 is a u16 ReadWrite VAR.
        Index_LUT(AccessIndex).Name = "Positon OptionCode"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u16
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        '*******************************************************************************************************************

        AccessIndex = &H60FC     '24828
        AccessSub = 0
        ' &H60FC to &H60FF are four consecutive indices, 24828 to 24831, after a gap from &H60F3
        ' to &H60FB.
        Index_LUT(AccessIndex).Name = "Position Demand"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i32
        ' Same layout as &H6062: one i32 ReadOnly slot.
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly

        AccessIndex = &H60FD     '24829
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "General Digital Input"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        ' &H60FD and &H60FE are both u32. This one is ReadOnly and &H60FE is ReadWrite.
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadOnly

        AccessIndex = &H60FE     '24830
        AccessSub = 0
        Index_LUT(AccessIndex).Name = "General Digital Output"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_u32
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite

        AccessIndex = &H60FF     '24831
        AccessSub = 0
        ' The last block. When the method returns, AccessIndex is &H60FF (24831) and AccessSub is
        ' 0, but both are locals, so only the Index_LUT entries persist.
        Index_LUT(AccessIndex).Name = "Target Velocity"
        Index_LUT(AccessIndex).ObjectCode = OBType.VAR
        Index_LUT(AccessIndex).EntrySize = AccessSub
        ReDim Index_LUT(AccessIndex).DataType(AccessSub)
        ReDim Index_LUT(AccessIndex).AccessTypes(AccessSub)
        Index_LUT(AccessIndex).DataType(0) = DType.Datatype_i32
        ' i32 ReadWrite, the same layout as Target Position at &H607A.
        Index_LUT(AccessIndex).AccessTypes(0) = R_WType.ReadWrite


    End Sub


End Class
