' Fills part of the shared Index_LUT lookup table with descriptions of DCAC control objects at
' hexadecimal indexes from &H3100 up to &H31E0. For each index the code writes a display name, an
' object code and the highest subindex. It also builds two matching arrays that give the data type
' and the access right for each subindex. Code that reads Index_LUT can then find the type and the
' read/write permission of any subindex of these objects. Single-value objects use subindex 0
' only, while the two RECORD objects carry several typed subindexes. Index_LUT must already reach
' these indexes before Table3100 runs, and indexes not listed here are left as they were.
Partial Public Class Table
#Region "Table of database (it is now empty)"
#End Region

#Region "Table3100 DCAC Control"
    ''' <summary>
    ''' Each entry is filled by the same block: set Index and SubIndex, then write Name, ObjectCode,
    ''' EntrySize and the two type arrays for that index. A block overwrites whatever that Index_LUT
    ''' slot held before. The arrays are rebuilt with ReDim rather than ReDim Preserve, so calling
    ''' the method again resets these entries to exactly the values below. To add an object, copy
    ''' one block, choose an unused index and set SubIndex to the number of subindexes minus one.
    ''' </summary>
    Private Sub Table3100()

        ' Object index for the current block; UInt16 covers the whole 0 to &HFFFF range, so every
        ' hexadecimal literal assigned below fits without overflow.
        Dim Index As UInt16
        ' Highest subindex of the current object, reused both as EntrySize and as the upper bound
        ' of the type arrays; as a Byte it limits an object to subindexes 0 through 255.
        Dim SubIndex As Byte

        '**********************************************************
        Index = &H3100
        ' Zero marks a single-value object whose only slot is subindex 0, so each array below gets
        ' exactly one element.
        SubIndex = 0

        ' Index_LUT must already reach this index, or the assignment fails; the element's fields
        ' are then set one at a time.
        Index_LUT(Index).Name = "MCD1 ExtEnableIgnore"
        Index_LUT(Index).ObjectCode = OBType.VAR
        ' EntrySize stores the highest subindex, not a count: 0 here means one slot, subindex 0.
        Index_LUT(Index).EntrySize = SubIndex
        ' ReDim takes an upper bound, so SubIndex 0 gives a one-element array; DataType and
        ' AccessTypes are sized from the same value so that every subindex has both a type and an
        ' access right.
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        ' Slot 0 gets the value's type here and its access right on the next line; the two
        ' assignments must use the same subindex.
        Index_LUT(Index).DataType(0) = [DType].Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        '**********************************************************
        Index = &H3120
        SubIndex = 0

        Index_LUT(Index).Name = "SetPoint VqRef"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        ' [Dtype] and [DType] name the same enum because Visual Basic identifiers are not
        ' case-sensitive; the brackets are optional escaping.
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        '**********************************************************

        Index = &H3121
        SubIndex = 0

        Index_LUT(Index).Name = "SetPoint VdRef"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        '**********************************************************

        Index = &H3122
        SubIndex = 0

        Index_LUT(Index).Name = "SetPoint IdRefSoft"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        '**********************************************************

        Index = &H3123
        SubIndex = 0

        ' Access rights change within the SetPoint run: 3120 to 3122 are writable, 3123 and 3124
        ' read-only, 3125 writable again and 3126 to 3128 read-only. Check each AccessTypes line
        ' rather than assuming one rule for the group.
        Index_LUT(Index).Name = "SetPoint IqRefAux"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3124
        SubIndex = 0

        Index_LUT(Index).Name = "SetPoint VelRefAux"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        ' This auxiliary velocity value is a signed 32-bit integer, unlike the float current and
        ' voltage set points around it.
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_i32
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3125
        SubIndex = 0

        Index_LUT(Index).Name = "SetPoint PosRefAux"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_i32
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        '**********************************************************

        Index = &H3126
        SubIndex = 0

        Index_LUT(Index).Name = "SetPoint IqTgt"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3127
        SubIndex = 0

        Index_LUT(Index).Name = "SetPoint IdTgt"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3128
        SubIndex = 0

        Index_LUT(Index).Name = "SetPoint VelTgt"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_i32
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        '**********************************************************

        Index = &H3140
        ' SubIndex 2 makes this a three-slot RECORD: subindexes 0, 1 and 2, each with its own type
        ' and access right.
        SubIndex = 2

        Index_LUT(Index).Name = "Aux. Vel zero condition"
        Index_LUT(Index).ObjectCode = OBType.RECORD
        ' EntrySize 2 is one less than the three elements that the next two ReDim lines create.
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        ' Subindex 0 of the record is a read-only unsigned byte, while the data subindexes 1 and 2
        ' are writable.
        Index_LUT(Index).DataType(0) = [DType].Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        ' Subindexes 1 and 2 differ in width, u16 and u32, so the type must be looked up per
        ' subindex, not per object.
        Index_LUT(Index).DataType(1) = [DType].Datatype_u16
        Index_LUT(Index).AccessTypes(1) = R_WType.ReadWrite
        Index_LUT(Index).DataType(2) = [DType].Datatype_u32
        Index_LUT(Index).AccessTypes(2) = R_WType.ReadWrite
        '**********************************************************

        Index = &H3150
        SubIndex = 0

        ' The Loop entries from &H3150 to &H315A are all read-only, but they mix float and i32
        ' values, so the type still varies within the group.
        Index_LUT(Index).Name = "Loop VqDmd"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3151
        SubIndex = 0

        Index_LUT(Index).Name = "Loop VdDmd"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3152
        SubIndex = 0

        Index_LUT(Index).Name = "Loop IdDmd"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3153
        SubIndex = 0

        Index_LUT(Index).Name = "Loop AccDmd"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_i32
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3154
        SubIndex = 0

        Index_LUT(Index).Name = "Loop AccFdb"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_i32
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3155
        SubIndex = 0

        Index_LUT(Index).Name = "Loop AccErr"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_i32
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3156
        SubIndex = 0

        Index_LUT(Index).Name = "Loop IdFdb"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3157
        SubIndex = 0

        Index_LUT(Index).Name = "Loop IaFdb"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3158
        SubIndex = 0

        Index_LUT(Index).Name = "Loop IbFdb"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H3159
        SubIndex = 0

        Index_LUT(Index).Name = "Loop ThetaElec"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H315A
        SubIndex = 0

        Index_LUT(Index).Name = "Loop GainSetIndex"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_u16
        ' The last Loop entry is an unsigned 16-bit value, unlike the float and i32 entries before
        ' it.
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        '**********************************************************
        Index = &H3180
        ' The Hm_ entries at &H3180 to &H3182 are read-only: two u16 values followed by an i32.
        SubIndex = 0

        Index_LUT(Index).Name = "Hm_FSM"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************
        Index = &H3181
        SubIndex = 0

        Index_LUT(Index).Name = "Hm_ErrorCode"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************
        Index = &H3182
        SubIndex = 0

        Index_LUT(Index).Name = "Hm_HmDelta"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_i32
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H31A0
        ' Entries &H31A0 through &H31A7 form another read-only run, and their types change between
        ' u16, float and i32 from one index to the next.
        SubIndex = 0

        Index_LUT(Index).Name = "CfgSts"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H31A1
        SubIndex = 0

        Index_LUT(Index).Name = "StsBits"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H31A2
        SubIndex = 0

        Index_LUT(Index).Name = "ThetaSet"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H31A3
        SubIndex = 0

        Index_LUT(Index).Name = "ThetaOffset"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H31A4
        SubIndex = 0

        Index_LUT(Index).Name = "ZeroPos"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_i32
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H31A5
        SubIndex = 0

        Index_LUT(Index).Name = "HallEdgePos"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_i32
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H31A6
        SubIndex = 0

        Index_LUT(Index).Name = "HallCode"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        '**********************************************************

        Index = &H31A7
        SubIndex = 0

        Index_LUT(Index).Name = "PhaseZero_Error"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        '**********************************************************

        Index = &H31C0
        ' The five entries &H31C0 to &H31C4 are all writable: two u16 values followed by three
        ' floats.
        SubIndex = 0

        Index_LUT(Index).Name = "Mux"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        '**********************************************************

        Index = &H31C1
        SubIndex = 0

        Index_LUT(Index).Name = "Type"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_u16
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        '**********************************************************

        Index = &H31C2
        SubIndex = 0

        Index_LUT(Index).Name = "Amp"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        '**********************************************************

        Index = &H31C3
        SubIndex = 0

        Index_LUT(Index).Name = "Offset"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        '**********************************************************

        Index = &H31C4
        SubIndex = 0

        Index_LUT(Index).Name = "Freq"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubIndex
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_float
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        '**********************************************************

        '*****************************************************************************************
        '   ENCODER OBJECTS
        '*****************************************************************************************
        Index = &H31E0
        ' SubIndex 7 gives the encoder RECORD eight slots, 0 through 7, which matches the upper
        ' bound of the second loop below.
        SubIndex = 7

        Index_LUT(Index).Name = "Encoder_Parameters_Analog_Sine_Cosine"
        Index_LUT(Index).ObjectCode = OBType.RECORD
        Index_LUT(Index).EntrySize = SubIndex
        ' Both arrays must be sized before the loops write subindexes 1 to 7; with a smaller
        ' SubIndex the assignments near the top of that range would raise an index-out-of-range
        ' error.
        ReDim Index_LUT(Index).DataType(SubIndex)
        ReDim Index_LUT(Index).AccessTypes(SubIndex)
        ' As in the &H3140 record, subindex 0 is a read-only u8, while every later subindex here
        ' is writable.
        Index_LUT(Index).DataType(0) = [Dtype].Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        ' A loop fills subindexes 1 and 2 instead of separate lines; each gets a u32 type with
        ' read/write access.
        For k As Integer = 1 To 2
            Index_LUT(Index).DataType(k) = [DType].Datatype_u32
            Index_LUT(Index).AccessTypes(k) = R_WType.ReadWrite
        Next
        ' Subindexes 3 to 7 are five floats; the loop's upper bound of 7 must stay equal to
        ' SubIndex, or slots would be left unset or written past the end of the arrays.
        For k As Integer = 3 To 7
            Index_LUT(Index).DataType(k) = [DType].Datatype_float
            Index_LUT(Index).AccessTypes(k) = R_WType.ReadWrite
        Next
        '*****************************************************************************************
    End Sub
#End Region
End Class
