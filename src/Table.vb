' Holds one object-dictionary description per 16-bit index, each giving a name, object code, entry
' size and per-sub-index data and access types. The lazily created shared instance runs the
' constructor once, which sizes the lookup and then lets each section method fill its own index
' range. Reload afterwards replaces whole entries, but only for a fixed set of five indices, and
' locks the array while doing so.
Partial Public Class Table
    Public Index_LUT() As CELL
    Private Shared ReadOnly _instance As New Lazy(Of Table)(Function() New Table(), System.Threading.LazyThreadSafetyMode.ExecutionAndPublication)

    '表格更新--串口
    Public Sub Reload(Index As UInt16, cell As CELL)
        ' Any index outside &H6060, &H6098, &H6061, &H2006 and &H2005 is ignored, so for example a
        ' call with &H1008 returns with the table unchanged.
        If Index <> &H6060 And Index <> &H6098 And Index <> &H6061 And Index <> &H2006 And Index <> &H2005 Then Return
        ' The lock is taken on the shared array itself, so other code must lock the same object to
        ' coordinate with this write.
        SyncLock Index_LUT
            Index_LUT(Index) = cell
        End SyncLock
    End Sub

    '构造函数
    Public Sub New()
        ' An upper bound of 65535 gives 65536 slots, so every UInt16 value from 0 to &HFFFF
        ' addresses an entry directly.
        ReDim Index_LUT(65535)
        Table1000()
        Table2000()
        Table2200()
        Table2300()
        Table3000()
        Table3100()
        Table3200()
        Table6000()
    End Sub

    '单例实例化
    Public Shared ReadOnly Property Instance() As Table
        Get
            ' ExecutionAndPublication makes the first caller build the table while concurrent
            ' callers wait and then get that same object.
            Return _instance.Value
        End Get
    End Property

    '0x1000字典
    Private Sub Table1000()
        Dim Index As UInt16
        Dim SubNumber As Byte

        Index = &H1008
        SubNumber = 0 '本地
        Index_LUT(Index).Name = "DeviceName"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubNumber
        ' ReDim takes an upper bound, so SubNumber 0 yields one slot, for sub-index 0 alone.
        ReDim Index_LUT(Index).DataType(SubNumber), Index_LUT(Index).AccessTypes(SubNumber)
        Index_LUT(Index).DataType(0) = DType.Datatype_String
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H1009
        SubNumber = 0 '本地
        Index_LUT(Index).Name = "HardwareVersion"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubNumber
        ReDim Index_LUT(Index).DataType(SubNumber), Index_LUT(Index).AccessTypes(SubNumber)
        Index_LUT(Index).DataType(0) = DType.Datatype_String
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

        Index = &H1010
        SubNumber = 32 '本地0x9F
        Index_LUT(Index).Name = "SaveParam"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubNumber
        ' With SubNumber 32 each array holds 33 slots: sub-index 0 is a read-only u8, and the loop
        ' below makes sub-indices 1 to 32 read-write u32.
        ReDim Index_LUT(Index).DataType(SubNumber), Index_LUT(Index).AccessTypes(SubNumber)
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        For i = 1 To SubNumber
            Index_LUT(Index).DataType(i) = DType.Datatype_u32
            Index_LUT(Index).AccessTypes(i) = R_WType.ReadWrite
        Next

        Index = &H1011
        SubNumber = 1 '本地0x9F
        Index_LUT(Index).Name = "ResetParam"
        Index_LUT(Index).ObjectCode = OBType.ARRAY
        Index_LUT(Index).EntrySize = SubNumber
        ReDim Index_LUT(Index).DataType(SubNumber), Index_LUT(Index).AccessTypes(SubNumber)
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        ' Unlike 0x1010, sub-index 0 here is writable.
        Index_LUT(Index).AccessTypes(0) = R_WType.ReadWrite
        Index_LUT(Index).DataType(1) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(1) = R_WType.ReadWrite

        Index = &H1018
        SubNumber = 4 '本地 EE
        Index_LUT(Index).Name = "Identity Object"
        Index_LUT(Index).ObjectCode = OBType.RECORD
        Index_LUT(Index).EntrySize = SubNumber
        ReDim Index_LUT(Index).DataType(SubNumber), Index_LUT(Index).AccessTypes(SubNumber)
        Index_LUT(Index).DataType(0) = DType.Datatype_u8
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(1) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(1) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(2) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(2) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(3) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(3) = R_WType.[ReadOnly]
        Index_LUT(Index).DataType(4) = DType.Datatype_u32
        Index_LUT(Index).AccessTypes(4) = R_WType.[ReadOnly]

        Index = &H1021
        SubNumber = 0
        Index_LUT(Index).Name = "Store EDS"
        Index_LUT(Index).ObjectCode = OBType.VAR
        Index_LUT(Index).EntrySize = SubNumber
        ReDim Index_LUT(Index).DataType(SubNumber), Index_LUT(Index).AccessTypes(SubNumber)
        Index_LUT(Index).DataType(0) = DType.Datatype_DOMAIN
        Index_LUT(Index).AccessTypes(0) = R_WType.[ReadOnly]

    End Sub
End Class
