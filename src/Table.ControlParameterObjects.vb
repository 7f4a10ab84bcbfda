Partial Public Class Table
    ''' <summary>
    ''' Registers entries in the 0x3200 to 0x32CF range of Index_LUT. Each entry follows the same
    ''' steps: Name, ObjectCode, EntrySize, then both per-sub-index arrays are reallocated and
    ''' filled. Indices not named here, such as 0x3209 to 0x320F or 0x32A3 to 0x32A8, are not
    ''' touched and keep whatever Index_LUT already held.
    ''' </summary>
    Private Sub Table3200()
        ' UShort covers the whole 16-bit object index range.
        Dim ind As UShort
        ' len holds the highest sub-index, not the number of slots. Because it is a Byte, an entry
        ' can describe at most sub-indices 0 to 255. HmErrCodeString_LUT already uses 255, so a
        ' longer array cannot be described through this variable.
        Dim len As Byte

        '=== 3200: Auxiliary Velocity Feedback
        ind = &H3200
        ' For a VAR, len 0 makes the ReDim calls create arrays with only slot 0. That slot carries
        ' the type and access of the value itself.
        len = 0
        ' Name is the text Example.Access prints after the ODList name. Access finds the cell by
        ' index, so this text is for display only and may differ from the enum name.
        Index_LUT(ind).Name = "AuxRefEnable"
        ' VAR goes with len 0 here and ARRAY with a len above 0. Nothing in this method checks
        ' that pairing; it holds only because each entry sets both by hand.
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        ' EntrySize and the upper bound of both ReDim calls come from the same len. They therefore
        ' always agree, as long as len is not changed between these lines.
        Index_LUT(ind).EntrySize = len
        ' ReDim without Preserve allocates new arrays, so any types written earlier for this index
        ' are dropped. It must run after len is set and before any slot is written. Otherwise the
        ' writes go into arrays that are missing or too short and throw.
        ReDim Index_LUT(ind).DataType(len)
        ' Both arrays get the same upper bound, so slot n of DataType and slot n of AccessTypes
        ' always describe the same sub-index n.
        ReDim Index_LUT(ind).AccessTypes(len)
        ' An i16 read-write value. Example.Encode sends it as 2 bytes, so writing "-1" sends FF
        ' FF.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_i16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ' Every entry sets ind before it touches Index_LUT. A copied block whose ind line is left
        ' unchanged would overwrite the previous entry's cell instead of filling a new one.
        ind = &H3201
        len = 0
        Index_LUT(ind).Name = "AuxRefMode"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' A u16 is also 2 bytes in Example.Encode: "5" goes out as 05 00.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3202
        len = 0
        ' AuxEncMlt and AuxEncDiv at 0x3203 form a pair of i32 values at consecutive indices.
        ' Through CLng and Take(4), "-1000" becomes 18 FC FF FF.
        Index_LUT(ind).Name = "AuxEncMlt"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3203
        len = 0
        Index_LUT(ind).Name = "AuxEncDiv"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3204
        len = 0
        ' Volt2PosMlt, Volt2VelMlt and Volt2CurMlt sit at 0x3204, 0x3205 and 0x3206 in the order
        ' position, velocity, current. The autotuner triples at 0x3220 use the same order.
        Index_LUT(ind).Name = "Volt2PosMlt"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' Example.Encode converts float entries with CSng under the current culture and sends the
        ' 4-byte single, so "1.5" goes out as 00 00 C0 3F.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3205
        len = 0
        Index_LUT(ind).Name = "Volt2VelMlt"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3206
        len = 0
        Index_LUT(ind).Name = "Volt2CurMlt"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3207
        len = 0
        ' Volt2RefDeadband closes the run of four floats that began at 0x3204.
        Index_LUT(ind).Name = "Volt2RefDeadband"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3208
        len = 0
        Index_LUT(ind).Name = "AuxLPFCoeffee"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' A u32 after four floats. Encode parses it with CLng, which rounds fractional text to the
        ' nearest whole number with halves to even, so "2.5" is sent as 2.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u32 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ' The motor data group starts at 0x3210. The autotuner group starts at 0x3220 and the
        ' control loop group at 0x3230, each leaving unused indices before it.
        ind = &H3210
        ' len is reset for every entry, even when it stays 0. Each block therefore stands alone
        ' and can be moved or deleted without changing the one after it.
        len = 0
        Index_LUT(ind).Name = "MotorSpec.EncRes"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        ' With EntrySize 0 only sub-index 0 is valid, and Example.Access throws for any other
        ' sub-index of this cell.
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' EncRes is the only u32 of the motor group at 0x3210 to 0x3214; the other four entries
        ' are floats.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u32 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3211
        len = 0
        Index_LUT(ind).Name = "MotorSpec.LoadMass"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3212
        len = 0
        ' Resistance, Inductance and KBEMF at 0x3212 to 0x3214 are floats, so Encode sends each
        ' one through CSng as 4 bytes. The group stops at 0x3214.
        Index_LUT(ind).Name = "MotorSpec.Resistance"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3213
        len = 0
        Index_LUT(ind).Name = "MotorSpec.Inductance"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3214
        len = 0
        Index_LUT(ind).Name = "MotorSpec.KBEMF"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ' The nine autotuner floats at 0x3220 to 0x3228 run Offset, SetFreq, MaxFreq, each as Pos,
        ' Vel, Cur. Index 0x3220 + 3 * group + axis names one value: MaxFreq (group 2) for Cur
        ' (axis 2) is 0x3228.
        ind = &H3220
        len = 0
        Index_LUT(ind).Name = "Autotuner.PosOffset"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3221
        len = 0
        Index_LUT(ind).Name = "Autotuner.VelOffset"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3222
        len = 0
        Index_LUT(ind).Name = "Autotuner.CurOffset"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3223
        len = 0
        ' PosSetFreq begins the second group of three, at 0x3220 + 3.
        Index_LUT(ind).Name = "Autotuner.PosSetFreq"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3224
        len = 0
        Index_LUT(ind).Name = "Autotuner.VelSetFreq"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3225
        len = 0
        Index_LUT(ind).Name = "Autotuner.CurSetFreq"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3226
        len = 0
        ' PosMaxFreq begins the third group, at 0x3220 + 6.
        Index_LUT(ind).Name = "Autotuner.PosMaxFreq"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3227
        len = 0
        Index_LUT(ind).Name = "Autotuner.VelMaxFreq"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3228
        len = 0
        Index_LUT(ind).Name = "Autotuner.CurMaxFreq"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ' 0x3230 to 0x3235 are all read-write floats. 0x3236 to 0x3238 are left unfilled, and the
        ' velocity entries resume at 0x3239.
        ind = &H3230
        len = 0
        Index_LUT(ind).Name = "CtrlLoop.CurKp"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3231
        len = 0
        Index_LUT(ind).Name = "CtrlLoop.CurKi"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3232
        len = 0
        Index_LUT(ind).Name = "CtrlLoop.CurKpRFF"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3233
        len = 0
        Index_LUT(ind).Name = "CtrlLoop.CurKpBEMF"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3234
        len = 0
        ' CurGSFactor is a float, like VelGSFactor at 0x3259.
        Index_LUT(ind).Name = "CtrlLoop.CurGSFactor"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3235
        len = 0
        ' This display name holds spaces and a period. That works because Example.Access looks the
        ' object up through the ODList enum name, not through this string.
        Index_LUT(ind).Name = "Regen. Break current limit"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3239
        len = 0
        Index_LUT(ind).Name = "CtrlLoop.PrflVelKpFF"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' PrflVelKpFF is a u32 among float gains, so Encode sends it through CLng and keeps 4
        ' bytes rather than converting with CSng.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u32 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H323A
        len = 0
        ' VelKpVI and VelKPAI at 0x323A and 0x323B are floats. Name is stored exactly as given,
        ' letter case included.
        Index_LUT(ind).Name = "CtrlLoop.VelKpVI"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H323B
        len = 0
        Index_LUT(ind).Name = "CtrlLoop.VelKPAI"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Filter coefficients
        ind = &H3240
        ' FltVel2Cur[k] takes three consecutive indices starting at 0x3241 + 3 * k, in the order
        ' Freq, Damping, Type. For k = 2 that gives 0x3247, 0x3248 and 0x3249. Filters k = 3 and k
        ' = 4 would still fit below 0x3250, but k = 5 would start at 0x3250, which VelPosPISet[0]
        ' already occupies.
        len = 0
        Index_LUT(ind).Name = "FltVel2Cur.Cnt"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' The table always lays out three filters, k = 0 to 2, whatever count the drive holds
        ' here. This u16 does not size anything in the table.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Cnt = 0
        ind = &H3241
        ' Each FltVel2Cur field repeats the VAR, len 0 pattern. The three fields of one filter are
        ' three separate objects, not sub-indices of one array.
        len = 0
        Index_LUT(ind).Name = "FltVel2Cur[0].Freq"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' Filter k = 0 starts at 0x3241 + 3 * 0. Its Freq and Damping are floats.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3242
        len = 0
        Index_LUT(ind).Name = "FltVel2Cur[0].Damping"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3243
        len = 0
        Index_LUT(ind).Name = "FltVel2Cur[0].Type"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' Type is a u16 while Freq and Damping are floats. This float, float, u16 pattern repeats
        ' for each k.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Cnt = 1
        ind = &H3244
        len = 0
        Index_LUT(ind).Name = "FltVel2Cur[1].Freq"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' k = 1 starts at 0x3241 + 3 = 0x3244.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3245
        len = 0
        Index_LUT(ind).Name = "FltVel2Cur[1].Damping"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3246
        len = 0
        Index_LUT(ind).Name = "FltVel2Cur[1].Type"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Cnt = 2
        ind = &H3247
        len = 0
        Index_LUT(ind).Name = "FltVel2Cur[2].Freq"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' k = 2 starts at 0x3247 and is the last filter laid out here, so 0x324A to 0x324F stay
        ' unfilled.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3248
        len = 0
        Index_LUT(ind).Name = "FltVel2Cur[2].Damping"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3249
        len = 0
        Index_LUT(ind).Name = "FltVel2Cur[2].Type"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'VelPosPI Set
        '[0]
        ind = &H3250
        ' For an ARRAY, ReDim(7) creates slots 0 to 7. Slot 0 describes the read-only sub-index 0
        ' entry, and slots 1 to 7 describe the seven float elements. EntrySize therefore equals
        ' the element count, 7, not the slot count, 8. Sets 0, 1 and 2 sit at 0x3250 + n and share
        ' this layout.
        len = 7
        Index_LUT(ind).Name = "VelPosPISet[0]"
        ' ARRAY pairs with len 7, so Example.Access on this object accepts sub-indices 0 to 7 and
        ' throws on 8.
        Index_LUT(ind).ObjectCode = Table.OBType.ARRAY
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' Example.Access reads only DataType and not this ReadOnly mark.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]
        ' Sub-indices 1 to 7 are all read-write floats, so Encode sends each element as 4 bytes.
        Index_LUT(ind).DataType(1) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(1) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(2) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(2) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(3) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(3) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(4) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(4) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(5) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(5) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(6) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(6) = Table.R_WType.ReadWrite
        ' Slot 7 is the last slot the ReDim above created. Adding an eighth element needs len
        ' raised to 8 first, or the new line throws.
        Index_LUT(ind).DataType(7) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(7) = Table.R_WType.ReadWrite

        '[1]
        ind = &H3251
        len = 7
        ' Same layout as VelPosPISet[0]; only the index 0x3251 and the name change.
        Index_LUT(ind).Name = "VelPosPISet[1]"
        Index_LUT(ind).ObjectCode = Table.OBType.ARRAY
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]
        Index_LUT(ind).DataType(1) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(1) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(2) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(2) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(3) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(3) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(4) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(4) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(5) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(5) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(6) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(6) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(7) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(7) = Table.R_WType.ReadWrite

        '[2]
        ind = &H3252
        len = 7
        ' The third set, at 0x3252. A fourth set would take 0x3253, which this method leaves free.
        Index_LUT(ind).Name = "VelPosPISet[2]"
        Index_LUT(ind).ObjectCode = Table.OBType.ARRAY
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]
        Index_LUT(ind).DataType(1) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(1) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(2) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(2) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(3) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(3) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(4) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(4) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(5) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(5) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(6) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(6) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(7) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(7) = Table.R_WType.ReadWrite

        ' Indices 0x3253 to 0x3257, between the last VelPosPISet and this entry, are not filled
        ' here.
        ind = &H3258
        len = 0
        ' CtrlBits is a u16 read-write VAR. The table holds only its type and access, not the
        ' meaning of any bit.
        Index_LUT(ind).Name = "CtrlLoop.CtrlBits"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3259
        len = 0
        ' A float, like CtrlLoop.CurGSFactor at 0x3234.
        Index_LUT(ind).Name = "VelGSFactor"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Gain Switch parameters
        ind = &H3260
        ' The gain switch VARs at 0x3260 to 0x3264 are all u16 read-write. The two arrays that
        ' follow use i32 elements.
        len = 0
        Index_LUT(ind).Name = "GainSwitchMode"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3261
        len = 0
        Index_LUT(ind).Name = "GainSwtSrc"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3262
        len = 0
        Index_LUT(ind).Name = "GainSwtBlndPrd"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3263
        len = 0
        Index_LUT(ind).Name = "GainSwtDelay"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3264
        len = 0
        Index_LUT(ind).Name = "GainSwt3rdPrd"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ' GainSwtLvl and GainSwtHyst, at 0x3265 and 0x3266, are the only ARRAY objects of the gain
        ' switch group.
        ind = &H3265
        ' Four i32 elements at sub-indices 1 to 4. GainSwtHyst at 0x3266 has the same four-element
        ' i32 shape. Only its sub-index 0 type differs: u8 there, i16 here.
        len = 4
        Index_LUT(ind).Name = "GainSwtLvl"
        Index_LUT(ind).ObjectCode = Table.OBType.ARRAY
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' Sub-index 0 is marked ReadOnly, as in most arrays here. PosOPP at 0x329D is the one
        ' array whose sub-index 0 is read-write.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_i16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]
        Index_LUT(ind).DataType(1) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(1) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(2) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(2) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(3) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(3) = Table.R_WType.ReadWrite
        ' Sub-index 4 is the last valid one. Example.Access on sub-index 5 of GainSwtLvl throws,
        ' because DataType has 5 slots.
        Index_LUT(ind).DataType(4) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(4) = Table.R_WType.ReadWrite

        ind = &H3266
        len = 4
        Index_LUT(ind).Name = "GainSwtHyst"
        Index_LUT(ind).ObjectCode = Table.OBType.ARRAY
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' A u8 at sub-index 0 means a 1-byte encoding in Example.Encode, against 2 bytes for the
        ' i16 at the same slot of GainSwtLvl.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u8 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]
        Index_LUT(ind).DataType(1) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(1) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(2) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(2) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(3) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(3) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(4) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(4) = Table.R_WType.ReadWrite

        'Commutation Object
        ind = &H3280
        len = 0
        ' The commutation entries at 0x3280 to 0x3285 are u16, except Commut_IniTCur and
        ' Commut_CntPerCycle, which are floats.
        Index_LUT(ind).Name = "Commut_IniMode"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3281
        len = 0
        Index_LUT(ind).Name = "Commut_IniTCur"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' The test current is a float, while the mode, time and configuration bits around it are
        ' u16.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3282
        len = 0
        Index_LUT(ind).Name = "Commut_IniTime"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3283
        len = 0
        Index_LUT(ind).Name = "Commut_CfgBits"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3284
        len = 0
        Index_LUT(ind).Name = "Commut_HallSource"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3285
        len = 0
        Index_LUT(ind).Name = "Commut_CntPerCycle"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' CntPerCycle is a float, so Encode sends it through CSng and a fractional value keeps its
        ' fraction.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3286
        ' 64 float elements at sub-indices 1 to 64. Sub-index 0 is a read-only i16, and the array
        ' has 65 slots in all.
        len = 64
        ' This is the only 64-element array of the commutation group. The indices 0x3287 to 0x328D
        ' after it are not filled here.
        Index_LUT(ind).Name = "Commut_Hall2Theta_LUT"
        Index_LUT(ind).ObjectCode = Table.OBType.ARRAY
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_i16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]
        ' The bound is written as 64 rather than len, so it has to be kept equal to len by hand.
        ' DataType and AccessTypes have exactly len + 1 slots, so a larger bound throws. A smaller
        ' bound leaves the last slots holding the enum's default instead of Datatype_float and
        ' ReadWrite.
        For used = 1 To 64
            ' Each slot from 1 to 64 becomes a read-write float, so Example.Access accepts
            ' sub-index 64 and throws on 65.
            Index_LUT(ind).DataType(used) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(used) = Table.R_WType.ReadWrite
        Next

        ind = &H328E
        len = 0
        ' Continuous and peak current, at 0x328E and 0x328F, are both read-write floats.
        Index_LUT(ind).Name = "Continuous_Current_F32"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H328F
        len = 0
        Index_LUT(ind).Name = "Peak_Current_F32"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3290
        len = 0
        ' 0x3290 and 0x3291 are floats and 0x3292 is a u16, all read-write.
        Index_LUT(ind).Name = "CtrlFunc_CurI2TPrd"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3291
        len = 0
        Index_LUT(ind).Name = "CtrlFunc_CurErrWdw"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3292
        len = 0
        Index_LUT(ind).Name = "CtrlFunc_CurErrPrd"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Hard Stop
        ind = &H3293
        len = 0
        ' The hard stop current at 0x3293 is a float, and the period at 0x3294 is a u16.
        Index_LUT(ind).Name = "CtrlFunc_HrdStpCur"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3294
        len = 0
        Index_LUT(ind).Name = "CtrlFunc_HrdStpPrd"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3295
        len = 0
        ' 0x3295 and 0x3296 are both u16 read-write, so Encode keeps the low 2 bytes of each
        ' value.
        Index_LUT(ind).Name = "MCP_CtrlFunc_CtrlReg"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3296
        len = 0
        Index_LUT(ind).Name = "MCP_CtrlFunc_BoxCarSmplCnt"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Motor Stuck
        ind = &H3298
        len = 0
        ' The motor stuck group starts at 0x3298, leaving 0x3297 unfilled. It holds a float, a u32
        ' and a u16, in that order.
        Index_LUT(ind).Name = "MtrStuckCur"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H3299
        len = 0
        Index_LUT(ind).Name = "MtrStuckVel"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u32 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H329A
        len = 0
        Index_LUT(ind).Name = "MtrStuckPrd"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Backlash Compensation
        ind = &H329B
        len = 0
        ' Backlash compensation is a u32 position at 0x329B and a u16 period at 0x329C.
        Index_LUT(ind).Name = "Back Position"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u32 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H329C
        len = 0
        ' The trailing space is part of the Name string and is printed with it. Any code that
        ' compares this Name to text has to include the space.
        Index_LUT(ind).Name = "Back Period "
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Position OPP
        ind = &H329D
        ' Two i32 elements at sub-indices 1 and 2, with a u16 at sub-index 0. This gives three
        ' slots for a len of 2.
        len = 2
        Index_LUT(ind).Name = "PosOPP"
        Index_LUT(ind).ObjectCode = Table.OBType.ARRAY
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' Sub-index 0 is read-write here, unlike the ReadOnly sub-index 0 of the other arrays in
        ' this method.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite
        Index_LUT(ind).DataType(1) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(1) = Table.R_WType.ReadWrite
        ' Sub-index 2 is the last one. Each element is an i32, sent as 4 bytes.
        Index_LUT(ind).DataType(2) = Table.DType.Datatype_i32 : Index_LUT(ind).AccessTypes(2) = Table.R_WType.ReadWrite

        'Velocity OVP
        ind = &H329E
        len = 0
        ' VelOVP is a single u32, and 0x329F after it is not filled.
        Index_LUT(ind).Name = "VelOVP"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u32 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Hard Limit Option
        ind = &H32A0
        len = 0
        ' The three limit options at 0x32A0 to 0x32A2 are i16 read-write, so a negative value can
        ' be written: "-1" goes out as FF FF.
        Index_LUT(ind).Name = "FwdLimit Option"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_i16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H32A1
        len = 0
        Index_LUT(ind).Name = "BwdLimit Option"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_i16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H32A2
        len = 0
        Index_LUT(ind).Name = "HardStop Option"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_i16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Holding breaking
        ind = &H32A9
        len = 0
        ' The holding brake threshold and timeout, at 0x32A9 and 0x32AA, are both u32 read-write.
        Index_LUT(ind).Name = "Holding break threshold velocity"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u32 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H32AA
        len = 0
        Index_LUT(ind).Name = "Holding break timeout"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u32 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        'Homing Method
        ind = &H32C0
        len = 0
        ' The four homing entries at 0x32C0 to 0x32C3 are all marked ReadOnly, so the table lists
        ' them for reading only.
        Index_LUT(ind).Name = "HmStsBits"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' This is a read-only u16 status. Example.Access sends a write when VALUE is given,
        ' because it checks only DataType.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]

        ind = &H32C1
        len = 0
        Index_LUT(ind).Name = "HmCfgBits"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]

        ind = &H32C2
        len = 0
        Index_LUT(ind).Name = "HmFSM"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]

        ind = &H32C3
        len = 0
        Index_LUT(ind).Name = "HmErrCode"
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u16 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]

        ind = &H32C4
        ' This uses the largest len a Byte allows. ReDim(255) yields 256 slots: sub-index 0 as a
        ' read-only u8, then 255 string elements at sub-indices 1 to 255.
        len = 255
        ' This array has 255 string elements at sub-indices 1 to 255. Example.Encode sends a
        ' String entry as ASCII bytes through its Case Else.
        Index_LUT(ind).Name = "HmErrCodeString_LUT"
        Index_LUT(ind).ObjectCode = Table.OBType.ARRAY
        Index_LUT(ind).EntrySize = len
        ' Both arrays get 256 slots, so Example.Access accepts every sub-index that its Mod 256
        ' can produce, from 0 to 255.
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u8 : Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]
        ' The loop runs to len, so the element count is set in one place only. All elements are
        ' marked ReadOnly.
        For used = 1 To len
            Index_LUT(ind).DataType(used) = Table.DType.Datatype_String : Index_LUT(ind).AccessTypes(used) = Table.R_WType.[ReadOnly]
        Next

        ind = &H32C8
        len = 0
        ' The entries from here on keep DataType(0) and AccessTypes(0) on separate lines, but they
        ' fill the same slot 0 as the one-line form used above.
        Index_LUT(ind).Name = "HrdStpFwdPos" '[Name]
        Index_LUT(ind).ObjectCode = Table.OBType.VAR ' VAR, RECORD, ARRAY
        Index_LUT(ind).EntrySize = len  ' 0: VAR Data Length, >0： record Sub-Idx; Array Idx
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        ' An i32 position marked ReadOnly, as is the backward position at 0x32C9.
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_i32 ' Define the datatype
        Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]

        ind = &H32C9
        len = 0
        Index_LUT(ind).Name = "HrdStpBwdPos" '[Name]
        Index_LUT(ind).ObjectCode = Table.OBType.VAR ' VAR, RECORD, ARRAY
        Index_LUT(ind).EntrySize = len  ' 0: VAR Data Length, >0： record Sub-Idx; Array Idx
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_i32 ' Define the datatype
        Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]

        ind = &H32CC
        len = 0
        ' This is a separate index from CtrlFunc_HrdStpCur at 0x3293. Entries are keyed by index,
        ' so a change meant for one does not reach the other.
        Index_LUT(ind).Name = "HrdStpCur" '[Name]
        Index_LUT(ind).ObjectCode = Table.OBType.VAR
        Index_LUT(ind).EntrySize = len  ' 0: VAR Data Length, >0： record Sub-Idx; Array Idx
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_float
        ' A read-write float, unlike the ReadOnly positions at 0x32C8 and 0x32C9 before it.
        Index_LUT(ind).AccessTypes(0) = Table.R_WType.ReadWrite

        ind = &H32CF
        ' Two i8 elements. The loop below runs to len, so it follows any change to the count.
        ' Every sub-index, including 0, is marked ReadOnly.
        len = 2
        ' The last entry this method fills. 0x32CD and 0x32CE before it are left unfilled.
        Index_LUT(ind).Name = "HmMethodIdxLim" '[Name]
        Index_LUT(ind).ObjectCode = Table.OBType.ARRAY
        Index_LUT(ind).EntrySize = len  ' 0: VAR Data Length, >0： Array Idx
        ReDim Index_LUT(ind).DataType(len)
        ReDim Index_LUT(ind).AccessTypes(len)
        Index_LUT(ind).DataType(0) = Table.DType.Datatype_u8 ' Define the datatype
        ' Sub-index 0 is a read-only u8, as in HmErrCodeString_LUT.
        Index_LUT(ind).AccessTypes(0) = Table.R_WType.[ReadOnly]
        For used = 1 To len
            ' i8 elements are 1 byte in Example.Encode, so "-3" goes out as FD. With len 2, Access
            ' throws on sub-index 3 of this cell.
            Index_LUT(ind).DataType(used) = Table.DType.Datatype_i8
            Index_LUT(ind).AccessTypes(used) = Table.R_WType.[ReadOnly]
        Next

    End Sub

End Class
