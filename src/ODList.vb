''' <summary>
''' Gives symbolic names to objects in a drive's CANopen-style object dictionary. Each value packs a
''' 16-bit object index and an 8-bit sub-index as index * 256 + subIndex; for example DeviceName =
''' 1050624 = &amp;H100800 is index &amp;H1008, sub-index 0. To split a member back into its parts,
''' use value &gt;&gt; 8 for the index and value And &amp;HFF for the sub-index. Every value stays
''' below &amp;H1000000, so the top byte of the UInteger is always zero. Members fall into the
''' &amp;H1xxx communication range, the &amp;H2xxx and &amp;H3xxx manufacturer-specific range and
''' the &amp;H6xxx device-profile range.
''' </summary>
Public Enum ODList As UInteger
    'group 0
    DeviceName = 1050624
    HardwareVer = 1050880
    ''' <summary>
    ''' SaveParam (&amp;H101001) and SaveComParam (&amp;H101004) are sub-indices 1 and 4 of index
    ''' &amp;H1010, and ResetParam is sub-index 1 of &amp;H1011.
    ''' </summary>
    SaveParam = 1052673
    SaveComParam = 1052676
    ResetParam = 1052929
    ''' <summary>
    ''' VendorID through DriverSerial are sub-indices 1 to 4 of index &amp;H1018, so 1054721 is
    ''' &amp;H101801.
    ''' </summary>
    VendorID = 1054721
    ProductNum = 1054722
    HardwareNum = 1054723
    DriverSerial = 1054724
    StoreEDS = 1057024
    'group 1
    SystemTime1 = 2097153
    ''' <summary>
    ''' Sub-index 2 of index &amp;H2000; SystemTime1 above is sub-index 1 of the same index.
    ''' </summary>
    SystemTime2 = 2097154

    ''' <summary>
    ''' FirmwareNum is index &amp;H2001 and AssemblyNumber &amp;H2005, both at sub-index 0.
    ''' </summary>
    FirmwareNum = 2097408
    AssemblyNumber = 2098432
    '====FunctionRevision
    DriveFeatureRevisionLen = 2100992
    ''' <summary>
    ''' Each drive revision is a sub-index of &amp;H200F counted from 1, with
    ''' DriveFeatureRevisionLen at sub-index 0. Bootloader is &amp;H200F01 and PositionComparator
    ''' &amp;H200F15, so 21 entries follow the length member.
    ''' </summary>
    DriveRevision_Bootloader = 2100993
    DriveRevision_RS232Com = 2100994
    DriveRevision_NVMService = 2100995
    DriveRevision_Fieldbus = 2100996
    DriveRevision_ProtothreadScheduler = 2100997
    DriveRevision_ControlFunction = 2100998
    DriveRevision_ControlLoop = 2100999
    DriveRevision_Commutation = 2101000
    DriveRevision_PowerStage = 2101001
    DriveRevision_Autotuner = 2101002
    DriveRevision_FrontPanel = 2101003
    DriveRevision_DigitalInput = 2101004
    DriveRevision_DigitalOutput = 2101005
    DriveRevision_EncoderFeedback = 2101006
    DriveRevision_AuxiliaryCommand = 2101007
    DriveRevision_VirtualMachine = 2101008
    DriveRevision_Logger = 2101009
    DriveRevision_ErrorMapping = 2101010
    DriveRevision_EncoderEmulaor = 2101011
    DriveRevision_CoggingCompensator = 2101012
    DriveRevision_PositionComparator = 2101013
    '====protothread list
    PT_List0 = 2101248
    ''' <summary>
    ''' Each protothread list object takes a whole index at sub-index 0. PT_List0 is &amp;H2010, its
    ''' Cmd &amp;H2011 and its Sts &amp;H2012, and PT_List1 continues at &amp;H2013.
    ''' </summary>
    PT_List0_Cmd = 2101504
    PT_List0_Sts = 2101760
    PT_List1 = 2102016
    PT_List1_Cmd = 2102272
    PT_List1_Sts = 2102528
    '==========Logger
    LOGcmd_FSM = 2105344
    ''' <summary>
    ''' LOGcmd_FSM above is &amp;H2020 and LOGcmd_ChCnt &amp;H2021, both at sub-index 0.
    ''' </summary>
    LOGcmd_ChCnt = 2105600
    ''' <summary>
    ''' The eight channel sources are sub-indices 1 to 8 of index &amp;H2022, so channel n is at
    ''' sub-index n + 1.
    ''' </summary>
    LOGcmd_ChSrc0 = 2105857
    LOGcmd_ChSrc1 = 2105858
    LOGcmd_ChSrc2 = 2105859
    LOGcmd_ChSrc3 = 2105860
    LOGcmd_ChSrc4 = 2105861
    LOGcmd_ChSrc5 = 2105862
    LOGcmd_ChSrc6 = 2105863
    LOGcmd_ChSrc7 = 2105864
    ''' <summary>
    ''' TrigType and TrigSrc are sub-index 1 of &amp;H2023 and &amp;H2024. The two trigger levels
    ''' are sub-indices 1 and 2 of &amp;H2025.
    ''' </summary>
    LOGcmd_TrigType = 2106113
    LOGcmd_TrigSrc = 2106369
    LOGcmd_TrigLvl0 = 2106625
    LOGcmd_TrigLvl1 = 2106626
    ''' <summary>
    ''' The sampling and readback members take &amp;H2026 to &amp;H202B at sub-index 0, one index
    ''' per member in declaration order.
    ''' </summary>
    LOGcmd_SmplCntPreTrig = 2106880
    LOGcmd_SmplClkDiv = 2107136
    LOGcmd_SmplCnt = 2107392
    LOGcmd_SmplDone = 2107648
    LOGcmd_RBStart = 2107904
    LOGcmd_RBIndex = 2108160
    '=================================
    'Virtual machine related
    VM1_FSM = 2113536
    ''' <summary>
    ''' VM1_FSM (&amp;H2040) and VM1_StepNum (&amp;H2041) are single objects. The BP, IR and FR
    ''' arrays that follow each fill one index.
    ''' </summary>
    VM1_StepNum = 2113792
    ''' <summary>
    ''' VM1_BP0 to VM1_BP7 are sub-indices 1 to 8 of &amp;H2042, so BPn is at sub-index n + 1.
    ''' </summary>
    VM1_BP0 = 2114049
    VM1_BP1 = 2114050
    VM1_BP2 = 2114051
    VM1_BP3 = 2114052
    VM1_BP4 = 2114053
    VM1_BP5 = 2114054
    VM1_BP6 = 2114055
    VM1_BP7 = 2114056
    ''' <summary>
    ''' VM1_IRn is sub-index n of &amp;H2043, running from &amp;H204301 for IR1 to &amp;H204320
    ''' (sub-index 32) for IR32.
    ''' </summary>
    VM1_IR1 = 2114305
    VM1_IR2 = 2114306
    VM1_IR3 = 2114307
    VM1_IR4 = 2114308
    VM1_IR5 = 2114309
    VM1_IR6 = 2114310
    VM1_IR7 = 2114311
    VM1_IR8 = 2114312
    VM1_IR9 = 2114313
    VM1_IR10 = 2114314
    VM1_IR11 = 2114315
    VM1_IR12 = 2114316
    VM1_IR13 = 2114317
    VM1_IR14 = 2114318
    VM1_IR15 = 2114319
    VM1_IR16 = 2114320
    VM1_IR17 = 2114321
    VM1_IR18 = 2114322
    VM1_IR19 = 2114323
    VM1_IR20 = 2114324
    VM1_IR21 = 2114325
    VM1_IR22 = 2114326
    VM1_IR23 = 2114327
    VM1_IR24 = 2114328
    VM1_IR25 = 2114329
    VM1_IR26 = 2114330
    VM1_IR27 = 2114331
    VM1_IR28 = 2114332
    VM1_IR29 = 2114333
    VM1_IR30 = 2114334
    VM1_IR31 = 2114335
    VM1_IR32 = 2114336
    ''' <summary>
    ''' VM1_FRn uses the same numbering on index &amp;H2044, so FR32 = 2114592 = &amp;H204420.
    ''' </summary>
    VM1_FR1 = 2114561
    VM1_FR2 = 2114562
    VM1_FR3 = 2114563
    VM1_FR4 = 2114564
    VM1_FR5 = 2114565
    VM1_FR6 = 2114566
    VM1_FR7 = 2114567
    VM1_FR8 = 2114568
    VM1_FR9 = 2114569
    VM1_FR10 = 2114570
    VM1_FR11 = 2114571
    VM1_FR12 = 2114572
    VM1_FR13 = 2114573
    VM1_FR14 = 2114574
    VM1_FR15 = 2114575
    VM1_FR16 = 2114576
    VM1_FR17 = 2114577
    VM1_FR18 = 2114578
    VM1_FR19 = 2114579
    VM1_FR20 = 2114580
    VM1_FR21 = 2114581
    VM1_FR22 = 2114582
    VM1_FR23 = 2114583
    VM1_FR24 = 2114584
    VM1_FR25 = 2114585
    VM1_FR26 = 2114586
    VM1_FR27 = 2114587
    VM1_FR28 = 2114588
    VM1_FR29 = 2114589
    VM1_FR30 = 2114590
    VM1_FR31 = 2114591
    VM1_FR32 = 2114592
    ''' <summary>
    ''' VM1_HaveCode through VMData_CodeType take indices &amp;H2045 to &amp;H2049 at sub-index 0.
    ''' </summary>
    VM1_HaveCode = 2114816
    VMFlash_Address = 2115072
    VMRAM_Address = 2115328
    VMData_CRC = 2115584
    VMData_CodeType = 2115840
    ''' <summary>
    ''' HB_FSM is &amp;H2050 and HB_Buf &amp;H2054. The two sample-time entries between them are
    ''' sub-indices 1 and 2 of &amp;H2053.
    ''' </summary>
    HB_FSM = 2117632
    HB_SmplT0 = 2118401
    HB_SmplT1 = 2118402
    HB_Buf = 2118656
    'DIO OD
    'DO
    DO0_Pin_Cnt_V1 = 2121728
    'DI
    DI0_Pin_Cnt_V1 = 2123776
    ''' <summary>
    ''' DO0_Pin_Cnt_V1 is &amp;H2060 and DI0_Pin_Cnt_V1 is &amp;H2068. DIOData_Output1 (&amp;H2070)
    ''' and its Ref (&amp;H2071) sit together, while the input and the two inverse entries lie at
    ''' &amp;H2078, &amp;H2080 and &amp;H2088.
    ''' </summary>
    DIOData_Output1 = 2125824
    DIOData_Output1Ref = 2126080
    '======
    DIOData_Input1 = 2127872
    '====
    Output1_Inverse = 2129920
    Input1_Inverse = 2131968
    '===============VM Start up Code===
    'update 2015/4/20
    StartUP_Phase = 2134016
    ''' <summary>
    ''' Start-up objects run from StartUP_Phase at &amp;H2090 to StartUP_RdyExeAxis at &amp;H2095,
    ''' one index each at sub-index 0.
    ''' </summary>
    StartUP_Homing = 2134272
    StartUP_EnablAxis = 2134528
    StartUP_Move2Home = 2134784
    StartUP_ExeVM = 2135040
    StartUP_RdyExeAxis = 2135296
    'Error record related
    ErrRec_Index = 2138112
    ''' <summary>
    ''' ErrRec_Index is &amp;H20A0 and ErrRec_Count &amp;H20A1. The three 16-entry arrays that
    ''' follow sit on &amp;H20A2, &amp;H20A3 and &amp;H20A4.
    ''' </summary>
    ErrRec_Count = 2138368
    ''' <summary>
    ''' ErrRec_FIFO_n is sub-index n of &amp;H20A2, with n from 1 to 16. ErrRec_ms_n and
    ''' ErrRec_Day_n use the same n on &amp;H20A3 and &amp;H20A4, so entry 5 of each is
    ''' &amp;H20A205, &amp;H20A305 and &amp;H20A405.
    ''' </summary>
    ErrRec_FIFO_1 = 2138625
    ErrRec_FIFO_2 = 2138626
    ErrRec_FIFO_3 = 2138627
    ErrRec_FIFO_4 = 2138628
    ErrRec_FIFO_5 = 2138629
    ErrRec_FIFO_6 = 2138630
    ErrRec_FIFO_7 = 2138631
    ErrRec_FIFO_8 = 2138632
    ErrRec_FIFO_9 = 2138633
    ErrRec_FIFO_10 = 2138634
    ErrRec_FIFO_11 = 2138635
    ErrRec_FIFO_12 = 2138636
    ErrRec_FIFO_13 = 2138637
    ErrRec_FIFO_14 = 2138638
    ErrRec_FIFO_15 = 2138639
    ErrRec_FIFO_16 = 2138640
    ErrRec_ms_1 = 2138881
    ErrRec_ms_2 = 2138882
    ErrRec_ms_3 = 2138883
    ErrRec_ms_4 = 2138884
    ErrRec_ms_5 = 2138885
    ErrRec_ms_6 = 2138886
    ErrRec_ms_7 = 2138887
    ErrRec_ms_8 = 2138888
    ErrRec_ms_9 = 2138889
    ErrRec_ms_10 = 2138890
    ErrRec_ms_11 = 2138891
    ErrRec_ms_12 = 2138892
    ErrRec_ms_13 = 2138893
    ErrRec_ms_14 = 2138894
    ErrRec_ms_15 = 2138895
    ErrRec_ms_16 = 2138896
    ErrRec_Day_1 = 2139137
    ErrRec_Day_2 = 2139138
    ErrRec_Day_3 = 2139139
    ErrRec_Day_4 = 2139140
    ErrRec_Day_5 = 2139141
    ErrRec_Day_6 = 2139142
    ErrRec_Day_7 = 2139143
    ErrRec_Day_8 = 2139144
    ErrRec_Day_9 = 2139145
    ErrRec_Day_10 = 2139146
    ErrRec_Day_11 = 2139147
    ErrRec_Day_12 = 2139148
    ErrRec_Day_13 = 2139149
    ErrRec_Day_14 = 2139150
    ErrRec_Day_15 = 2139151
    ErrRec_Day_16 = 2139152
    'group 3 communication
    ComParam_RS232Baud = 2142208
    ''' <summary>
    ''' The ComParam entries are &amp;H20B0, &amp;H20B1 and &amp;H20B2 at sub-index 0.
    ''' </summary>
    ComParam_CANBaud = 2142464
    ComParam_CANAddress = 2142720
    ''' <summary>
    ''' LSS_Status_Len is sub-index 0 of &amp;H20C0. The node-ID and baud-code entries use
    ''' sub-indices 3 to 8, and no member names sub-indices 1 or 2.
    ''' </summary>
    LSS_Status_Len = 2146304
    Active_NodeID = 2146307
    Pending_NodeID = 2146308
    Persistent_NodeID = 2146309
    Active_Baud_Code = 2146310
    Pending_Baud_Code = 2146311
    Persistent_Baud_Code = 2146312
    'end of group3
    'group range that haven't define
    Non_exist_ODList = 2162432
    'tune related object
    Tune_FSM = 2228225
    ''' <summary>
    ''' Tune and AP members mix sub-indices across &amp;H2200 and nearby indices. Tune_FSM = 2228225
    ''' = &amp;H220001 is index &amp;H2200, sub-index 1, and Tune_SmplCntDone = &amp;H22081E is
    ''' index &amp;H2208, sub-index 30.
    ''' </summary>
    Tune_ErrorCode = 2228226
    Tune_Progress = 2228229
    Tune_LoopLvl = 2228486
    Tune_dPLim = 2228998
    Tune_VelLim = 2228999
    Tune_AccLim = 2229000
    Tune_GainHardness = 2229252
    Tune_TestPoint = 2229253
    Tune_FreqStart = 2229260
    Tune_FreqEnd = 2229261
    Tune_SmplCntDone = 2230302
    ''' <summary>
    ''' Tune_SmplMax = &amp;H220012 is sub-index 18 of &amp;H2200, so it shares the index of the
    ''' first Tune members although it is declared last.
    ''' </summary>
    Tune_SmplMax = 2228242
    'AP
    AP_Progress = 2228227
    AP_FSM = 2228228
    ''' <summary>
    ''' AP_ErrorCode equals Tune_Progress (&amp;H220005), so the two names address one object.
    ''' Turning that number back into a name with ToString or Enum.GetName can return either name.
    ''' </summary>
    AP_ErrorCode = 2228229
    AP_TestI = 2228230
    AP_TestRamTime = 2228487
    AP_SweepVel = 2228488
    AP_PosUserStart = 2229003
    AP_ActualCnt = 2229249
    ''' <summary>
    ''' AP_CntMargin equals Tune_TestPoint (&amp;H220405), which has the same effect on name lookup
    ''' as the pair above.
    ''' </summary>
    AP_CntMargin = 2229253
    'Logger buf
    LOG_Buf_StartIndex = 2293760
    ''' <summary>
    ''' LOG_Buf_StartIndex above is &amp;H2300, and the buffer members continue one index each up to
    ''' LOG_Buf_ReadFunc at &amp;H2303.
    ''' </summary>
    LOG_Buf_Cnt = 2294016
    LOG_Buf_NowIndex = 2294272
    LOG_Buf_ReadFunc = 2294528
    'tracing related
    LOG_SmplRB_1 = 2306049
    ''' <summary>
    ''' LOG_SmplRB_1, LOG_SmplRB_2 and LOG_EMTable are each sub-index 1 of the consecutive indices
    ''' &amp;H2330, &amp;H2331 and &amp;H2332.
    ''' </summary>
    LOG_SmplRB_2 = 2306305
    LOG_EMTable = 2306561
    '============
    Segment_VMCode_Len_1 = 2306816
    ''' <summary>
    ''' Each VM code segment pairs a length at sub-index 0 with its data at sub-index 1 of the same
    ''' index: &amp;H2333 for segment 1 and &amp;H2334 for segment 2.
    ''' </summary>
    Segment_VMCode_1 = 2306817
    Segment_VMCode_Len_2 = 2307072
    Segment_VMCode_2 = 2307073
    'MCP1 DIO function related-----------------
    'in
    MCP1_Dio_FwdLimBM = 3145729
    ''' <summary>
    ''' The MCP1_Dio input entries are sub-indices 1 to 10 of &amp;H3000, from FwdLimBM
    ''' (&amp;H300001) to ExtAlarm (&amp;H30000A). The outputs below start again at sub-index 1 of
    ''' &amp;H3001.
    ''' </summary>
    MCP1_Dio_BwdLimBM = 3145730
    MCP1_Dio_HomeBM = 3145731
    MCP1_Dio_QckStpBM = 3145732
    MCP1_Dio_HaltBM = 3145733
    MCP1_Dio_GnSwtBM = 3145734
    MCP1_Dio_ExtEnableBM = 3145735
    MCP1_Dio_AuxRefEncRst = 3145736
    MCP1_Dio_FaultReset = 3145737
    MCP1_Dio_ExtAlarm = 3145738
    'out
    MCP1_Dio_ActiveBM = 3145985
    MCP1_Dio_BreakBM = 3145986
    MCP1_Dio_ReadyBM = 3145987
    MCP1_Dio_FaultBM = 3145988
    MCP1_Dio_TgtRchBM = 3145989
    'DI pin
    DI0_Pin_Cnt = 3146241
    ''' <summary>
    ''' DIn_Pin_Cnt is sub-index n + 1 of &amp;H3002, so DI2_Pin_Cnt = &amp;H300203.
    ''' </summary>
    DI1_Pin_Cnt = 3146242
    DI2_Pin_Cnt = 3146243
    'DI register function
    DinFuncLen = 3146496
    ''' <summary>
    ''' DinFuncLen is sub-index 0 of &amp;H3003 and DinFuncn is sub-index n, giving 32 entries up to
    ''' &amp;H300320. DoutFunc uses the same layout on &amp;H3004.
    ''' </summary>
    DinFunc1 = 3146497
    DinFunc2 = 3146498
    DinFunc3 = 3146499
    DinFunc4 = 3146500
    DinFunc5 = 3146501
    DinFunc6 = 3146502
    DinFunc7 = 3146503
    DinFunc8 = 3146504
    DinFunc9 = 3146505
    DinFunc10 = 3146506
    DinFunc11 = 3146507
    DinFunc12 = 3146508
    DinFunc13 = 3146509
    DinFunc14 = 3146510
    DinFunc15 = 3146511
    DinFunc16 = 3146512
    DinFunc17 = 3146513
    DinFunc18 = 3146514
    DinFunc19 = 3146515
    DinFunc20 = 3146516
    DinFunc21 = 3146517
    DinFunc22 = 3146518
    DinFunc23 = 3146519
    DinFunc24 = 3146520
    DinFunc25 = 3146521
    DinFunc26 = 3146522
    DinFunc27 = 3146523
    DinFunc28 = 3146524
    DinFunc29 = 3146525
    DinFunc30 = 3146526
    DinFunc31 = 3146527
    DinFunc32 = 3146528
    'DO register function
    DoutFuncLen = 3146752
    DoutFunc1 = 3146753
    DoutFunc2 = 3146754
    DoutFunc3 = 3146755
    DoutFunc4 = 3146756
    DoutFunc5 = 3146757
    DoutFunc6 = 3146758
    DoutFunc7 = 3146759
    DoutFunc8 = 3146760
    DoutFunc9 = 3146761
    DoutFunc10 = 3146762
    DoutFunc11 = 3146763
    DoutFunc12 = 3146764
    DoutFunc13 = 3146765
    DoutFunc14 = 3146766
    DoutFunc15 = 3146767
    DoutFunc16 = 3146768
    DoutFunc17 = 3146769
    DoutFunc18 = 3146770
    DoutFunc19 = 3146771
    DoutFunc20 = 3146772
    DoutFunc21 = 3146773
    DoutFunc22 = 3146774
    DoutFunc23 = 3146775
    DoutFunc24 = 3146776
    DoutFunc25 = 3146777
    DoutFunc26 = 3146778
    DoutFunc27 = 3146779
    DoutFunc28 = 3146780
    DoutFunc29 = 3146781
    DoutFunc30 = 3146782
    DoutFunc31 = 3146783
    DoutFunc32 = 3146784
    'IO highest conn
    DO0_Pin_Cnt = 3147009
    ''' <summary>
    ''' DOn_Pin_Cnt mirrors the DI pin counts on &amp;H3005, at sub-index n + 1.
    ''' </summary>
    DO1_Pin_Cnt = 3147010
    DO2_Pin_Cnt = 3147011
    ''' <summary>
    ''' Each function-name table is a length at sub-index 0 and a first entry at sub-index 1, on
    ''' &amp;H3006 for inputs and &amp;H3007 for outputs.
    ''' </summary>
    DIFuncNameLen = 3147264
    DIFuncNameStartIndex = 3147265
    DOFuncNameLen = 3147520
    DOFuncNameStartIndex = 3147521
    '==================
    QEPParam1 = 3149824
    ''' <summary>
    ''' The QEP parameters occupy &amp;H3010 to &amp;H3012, and the feedback entries below are
    ''' &amp;H3013 and &amp;H3014.
    ''' </summary>
    QEPParam2 = 3150080
    QEPOutParam = 3150336
    'Feed back object dictionary
    MCD1_EncoderFeedBack_Pos0 = 3150592
    MCP1_EncoderFeedBack_CfgReg = 3150848
    'Encoder emulator------------------------update 20150512
    EmuOutMultiplier = 3151361
    ''' <summary>
    ''' The three encoder-emulator entries are sub-indices 1 to 3 of &amp;H3016.
    ''' </summary>
    EmuOutDivisor = 3151362
    EmuOutMultiplierErr = 3151363
    'new modify
    MCP1_EncoderFdb_PulseWidthFilterCnt = 3152384
    ''' <summary>
    ''' The two pulse-width filter counts are &amp;H301A and &amp;H301B at sub-index 0.
    ''' </summary>
    MCP1_EncoderAux_PulseWidthFilterCnt = 3152640
    'ADC related
    VDC_Result = 3153920
    ''' <summary>
    ''' ADC results run from VDC_Result at &amp;H3020 to VEncCos_Result at &amp;H3026, one index
    ''' each. ForceON then jumps to &amp;H3030.
    ''' </summary>
    VIn0_Result = 3154176
    VIn1_Result = 3154432
    Ia_Result = 3154688
    Ib_Result = 3154944
    VEncSin_Result = 3155200
    VEncCos_Result = 3155456
    ForceON = 3158016
    '====
    MainSupVolt_Min = 3161089
    ''' <summary>
    ''' The supply and DC-bus limits are Min/Max pairs at sub-indices 1 and 2 of &amp;H303C and
    ''' &amp;H303E, with PhaseCount (&amp;H303D) between them.
    ''' </summary>
    MainSupVolt_Max = 3161090
    PhaseCount = 3161344
    'DCBus
    DCBusVolt_Min = 3161601
    DCBusVolt_Max = 3161602
    'HW param
    PwrStgSpec_Feature = 3161856
    RegenInt_Resistence = 3162112
    RegenInt_PwrCont = 3162368
    RegenInt_PulseEnergy = 3162624
    PwrStgSpec_CurCont = 3162880
    PwrStgSpec_CurPeak = 3163136
    PwrStgSpec_CurPeakTime = 3163392
    PwrStgSpec_PWMFreq = 3163648
    'power stage parameter
    PwrStgParam_OVPLim = 3163905
    ''' <summary>
    ''' The OVP/UVP pair is sub-indices 1 and 2 of &amp;H3047 and the regen voltage pair sub-indices
    ''' 1 and 2 of &amp;H3048. RegenParam_ExtResCount is &amp;H3049.
    ''' </summary>
    PwrStgParam_UVPLim = 3163906
    RegenParam_VoltageHigh = 3164161
    RegenParam_VoltageLow = 3164162
    RegenParam_ExtResCount = 3164416
    '====================Regen
    'state
    RegenData_EnergySatFactor = 3166208
    ''' <summary>
    ''' The regen data entries are &amp;H3050 to &amp;H3052, and the ADC parameters that follow fill
    ''' &amp;H3058 to &amp;H305D.
    ''' </summary>
    RegenData_EnergyInt = 3166464
    RegenData_StsReg = 3166720
    'ADC info
    ADCParam_IFdbLPFCoeff = 3168256
    ADCParam_VDCLPFCoeff = 3168512
    ADCParam_VIn0LPFCoeff = 3168768
    ADCParam_VIn0Offset = 3169024
    ADCParam_VIn1LPFCoeff = 3169280
    ADCParam_VIn1Offset = 3169536
    'error mapping
    ErrMap_Enable = 3178496
    ''' <summary>
    ''' The error-mapping entries are &amp;H3080 to &amp;H3083 at sub-index 0.
    ''' </summary>
    ErrMap_CRC = 3178752
    ErrMap_Sts = 3179008
    ErrMap_TableValid = 3179264
    'Poscmp
    PosCompPara_Len = 3182592
    ''' <summary>
    ''' PosCompPara_Len above is sub-index 0 of &amp;H3090, and the six MCP1_PosCmp entries are
    ''' sub-indices 1 to 6.
    ''' </summary>
    MCP1_PosCmp_CompareMode = 3182593
    MCP1_PosCmp_Offset = 3182594
    MCP1_PosCmp_Modulo = 3182595
    MCP1_PosCmp_PulsePrd = 3182596
    MCP1_PosCmp_CompareLvlLow = 3182597
    MCP1_PosCmp_CompareLvlHigh = 3182598
    '====PosCmp========================
    'motor control
    MCD1_ExtEnableIgnore = 3211264
    ''' <summary>
    ''' The MCD1 members begin at &amp;H3100 with MCD1_ExtEnableIgnore. The MCD1_SP entries run from
    ''' &amp;H3120 to &amp;H3128.
    ''' </summary>
    MCD1_SP_VqRef = 3219456
    MCD1_SP_VdRef = 3219712
    MCD1_SP_IdRefSoft = 3219968
    MCD1_SP_IqRefAux = 3220224
    MCD1_SP_VelRefAux = 3220480
    MCD1_SP_PosRefAux = 3220736
    MCD1_SP_IqTgt = 3220992
    MCD1_SP_IdTgt = 3221248
    MCD1_SP_VelTgt = 3221504
    'aux volcond
    Aux_Vel_Cond_Period = 3227649
    ''' <summary>
    ''' Aux_Vel_Cond_Period and Threshold are sub-indices 1 and 2 of &amp;H3140.
    ''' </summary>
    Aux_Vel_Cond_Threshold = 3227650
    '=====================
    MCD1_Lp_VqDmd = 3231744
    ''' <summary>
    ''' The MCD1_Lp entries run from &amp;H3150 to &amp;H315A. The homing entries below are
    ''' &amp;H3180 to &amp;H3182, and the MCD1_Com entries are &amp;H31A0 to &amp;H31A7.
    ''' </summary>
    MCD1_Lp_VdDmd = 3232000
    MCD1_Lp_IdDmd = 3232256
    MCD1_Lp_AccDmd = 3232512
    MCD1_Lp_AccFdb = 3232768
    MCD1_Lp_AccErr = 3233024
    MCD1_Lp_IdFdb = 3233280
    MCD1_Lp_IaFdb = 3233536
    MCD1_Lp_IbFdb = 3233792
    MCD1_Lp_ThetaElec = 3234048
    MCD1_Lp_GainSetIndex = 3234304
    MCD1_CF_HmFsm = 3244032
    MCD1_CF_HmErrCode = 3244288
    MCD1_CF_HmDelta = 3244544
    MCD1_Com_CfgSts = 3252224
    MCD1_Com_StsBits = 3252480
    MCD1_Com_ThetaSet = 3252736
    MCD1_Com_ThetaOffset = 3252992
    MCD1_Com_ZeroPos = 3253248
    MCD1_Com_HallEdgePos = 3253504
    MCD1_Com_HallCode = 3253760
    MCD1_Com_ErrCode = 3254016
    'Wave gen
    WaveGen_Mux = 3260416
    ''' <summary>
    ''' The WaveGen entries are &amp;H31C0 to &amp;H31C4. The tune options after them are
    ''' sub-indices 1 to 7 of &amp;H31E0.
    ''' </summary>
    WaveGen_Type = 3260672
    WaveGen_Amp = 3260928
    WaveGen_Offset = 3261184
    WaveGen_Freq = 3261440
    'AUX tune option OD
    Option_Register = 3268609
    Interpolation_Factor = 3268610
    Sine_Offset_Compensation = 3268611
    Cosine_Offset_Compensation = 3268612
    Gain_Compensation = 3268613
    Phase_Compensation = 3268614
    Hysteresis = 3268615
    'wave gen ended
    'All group here ----------start with MCP#
    'Aux reference
    MCP1_CF_AuxRefEnable = 3276800
    ''' <summary>
    ''' The aux-reference entries run from &amp;H3200 to &amp;H3208, the MCP1_MS entries from
    ''' &amp;H3210 to &amp;H3214 and the MCP1_AT entries from &amp;H3221 to &amp;H3228.
    ''' </summary>
    MCP1_CF_AuxRefMode = 3277056
    MCP1_CF_AuxEncMlt = 3277312
    MCP1_CF_AuxEncDiv = 3277568
    MCP1_CF_Volt2PosMlt = 3277824
    MCP1_CF_Volt2VelMlt = 3278080
    MCP1_CF_Volt2CurMlt = 3278336
    MCP1_CF_Volt2RefDeadband = 3278592
    MCP1_CF_AuxEncLPFCoeff = 3278848
    '=======ASC 
    MCP1_MS_EncRes = 3280896
    MCP1_MS_LoadMass = 3281152
    MCP1_MS_Resistance = 3281408
    MCP1_MS_Inductance = 3281664
    MCP1_MS_KBEMF = 3281920
    MCP1_AT_VelOffset = 3285248
    MCP1_AT_CurOffset = 3285504
    MCP1_AT_PosFreqSet = 3285760
    MCP1_AT_VelFreqSet = 3286016
    MCP1_AT_CurFreqSet = 3286272
    MCP1_AT_PosFreqMax = 3286528
    MCP1_AT_VelFreqMax = 3286784
    MCP1_AT_CurFreqMax = 3287040
    MCP1_Lp_CurKp = 3289088
    MCP1_Lp_CurKi = 3289344
    MCP1_Lp_CurKpRFF = 3289600
    MCP1_Lp_CurKpBEMF = 3289856
    MCP1_Lp_CurGSFactor = 3290112
    MCP1_Lp_MCP1_CtlLp_IqOffset = 3290368
    MCP1_Lp_PrflVelKpFF = 3291392
    MCP1_Lp_VelKpVI = 3291648
    MCP1_Lp_VelKpAI = 3291904
    ''' <summary>
    ''' AdvFltCntVel2Cur is &amp;H3240. Filter n puts Freq, Damping and Type on consecutive indices
    ''' starting at &amp;H3241 + 3n, so filter 2 Freq is &amp;H3247.
    ''' </summary>
    MCP1_Lp_AdvFltCntVel2Cur = 3293184
    MCP1_Lp_AdvFltVel2Cur0_Freq = 3293440
    MCP1_Lp_AdvFltVel2Cur0_Damping = 3293696
    MCP1_Lp_AdvFltVel2Cur0_Type = 3293952
    MCP1_Lp_AdvFltVel2Cur1_Freq = 3294208
    MCP1_Lp_AdvFltVel2Cur1_Damping = 3294464
    MCP1_Lp_AdvFltVel2Cur1_Type = 3294720
    MCP1_Lp_AdvFltVel2Cur2_Freq = 3294976
    MCP1_Lp_AdvFltVel2Cur2_Damping = 3295232
    MCP1_Lp_AdvFltVel2Cur2_Type = 3295488
    ''' <summary>
    ''' PI set n occupies index &amp;H3250 + n with the same seven sub-indices 1 to 7 in the same
    ''' order, so Set2_VelKi = &amp;H325207.
    ''' </summary>
    MCP1_Lp_VelPosPISet0_PosKp = 3297281
    MCP1_Lp_VelPosPISet0_PosKi = 3297282
    MCP1_Lp_VelPosPISet0_PosIKp = 3297283
    MCP1_Lp_VelPosPISet0_PosIKi = 3297284
    MCP1_Lp_VelPosPISet0_PosIKd = 3297285
    MCP1_Lp_VelPosPISet0_VelKp = 3297286
    MCP1_Lp_VelPosPISet0_VelKi = 3297287
    MCP1_Lp_VelPosPISet1_PosKp = 3297537
    MCP1_Lp_VelPosPISet1_PosKi = 3297538
    MCP1_Lp_VelPosPISet1_PosIKp = 3297539
    MCP1_Lp_VelPosPISet1_PosIKi = 3297540
    MCP1_Lp_VelPosPISet1_PosIKd = 3297541
    MCP1_Lp_VelPosPISet1_VelKp = 3297542
    MCP1_Lp_VelPosPISet1_VelKi = 3297543
    MCP1_Lp_VelPosPISet2_PosKp = 3297793
    MCP1_Lp_VelPosPISet2_PosKi = 3297794
    MCP1_Lp_VelPosPISet2_PosIKp = 3297795
    MCP1_Lp_VelPosPISet2_PosIKi = 3297796
    MCP1_Lp_VelPosPISet2_PosIKd = 3297797
    MCP1_Lp_VelPosPISet2_VelKp = 3297798
    MCP1_Lp_VelPosPISet2_VelKi = 3297799
    MCP1_Lp_CtrlBits = 3299328
    MCP1_Lp_VelGSFactor = 3299584
    MCP1_Lp_GSwitchMode = 3301376
    MCP1_Lp_GSwtSrc = 3301632
    MCP1_Lp_GSwtBlndPrd = 3301888
    MCP1_Lp_GSwtDelay = 3302144
    MCP1_Lp_GSwt3rdPrd = 3302400
    'GSWtLvl
    MCP1_Lp_GSwtLvl_Pos = 3302660
    ''' <summary>
    ''' The level entries are declared in reverse sub-index order: GSwtLvl_Pos above is sub-index 4
    ''' of &amp;H3265 and Cur is sub-index 1. The hysteresis entries on &amp;H3266 keep the same
    ''' mapping.
    ''' </summary>
    MCP1_Lp_GSwtLvl_Vel = 3302659
    MCP1_Lp_GSwtLvl_Acc = 3302658
    MCP1_Lp_GSwtLvl_Cur = 3302657
    'hyst
    MCP1_Lp_GSwtHyst_Pos = 3302916
    MCP1_Lp_GSwtHyst_Vel = 3302915
    MCP1_Lp_GSwtHyst_Acc = 3302914
    MCP1_Lp_GSwtHyst_Cur = 3302913
    'command
    MCP1_Com_InitMode = 3309568
    MCP1_Com_InitCur = 3309824
    MCP1_Com_InitTime = 3310080
    MCP1_Com_CFgBits = 3310336
    MCP1_Com_HallSource = 3310592
    MCP1_Com_PolePitch = 3310848
    ''' <summary>
    ''' MCP1_Com_Hall2Theta_Hab, with a and b each from 0 to 7, is sub-index 8a + b + 1 of
    ''' &amp;H3286, giving 64 entries. For H23, 8*2 + 3 + 1 = 20, so the value is 3311104 + 20 =
    ''' 3311124.
    ''' </summary>
    MCP1_Com_Hall2Theta_H00 = 3311105
    MCP1_Com_Hall2Theta_H01 = 3311106
    MCP1_Com_Hall2Theta_H02 = 3311107
    MCP1_Com_Hall2Theta_H03 = 3311108
    MCP1_Com_Hall2Theta_H04 = 3311109
    MCP1_Com_Hall2Theta_H05 = 3311110
    MCP1_Com_Hall2Theta_H06 = 3311111
    MCP1_Com_Hall2Theta_H07 = 3311112
    MCP1_Com_Hall2Theta_H10 = 3311113
    MCP1_Com_Hall2Theta_H11 = 3311114
    MCP1_Com_Hall2Theta_H12 = 3311115
    MCP1_Com_Hall2Theta_H13 = 3311116
    MCP1_Com_Hall2Theta_H14 = 3311117
    MCP1_Com_Hall2Theta_H15 = 3311118
    MCP1_Com_Hall2Theta_H16 = 3311119
    MCP1_Com_Hall2Theta_H17 = 3311120
    MCP1_Com_Hall2Theta_H20 = 3311121
    MCP1_Com_Hall2Theta_H21 = 3311122
    MCP1_Com_Hall2Theta_H22 = 3311123
    MCP1_Com_Hall2Theta_H23 = 3311124
    MCP1_Com_Hall2Theta_H24 = 3311125
    MCP1_Com_Hall2Theta_H25 = 3311126
    MCP1_Com_Hall2Theta_H26 = 3311127
    MCP1_Com_Hall2Theta_H27 = 3311128
    MCP1_Com_Hall2Theta_H30 = 3311129
    MCP1_Com_Hall2Theta_H31 = 3311130
    MCP1_Com_Hall2Theta_H32 = 3311131
    MCP1_Com_Hall2Theta_H33 = 3311132
    MCP1_Com_Hall2Theta_H34 = 3311133
    MCP1_Com_Hall2Theta_H35 = 3311134
    MCP1_Com_Hall2Theta_H36 = 3311135
    MCP1_Com_Hall2Theta_H37 = 3311136
    MCP1_Com_Hall2Theta_H40 = 3311137
    MCP1_Com_Hall2Theta_H41 = 3311138
    MCP1_Com_Hall2Theta_H42 = 3311139
    MCP1_Com_Hall2Theta_H43 = 3311140
    MCP1_Com_Hall2Theta_H44 = 3311141
    MCP1_Com_Hall2Theta_H45 = 3311142
    MCP1_Com_Hall2Theta_H46 = 3311143
    MCP1_Com_Hall2Theta_H47 = 3311144
    MCP1_Com_Hall2Theta_H50 = 3311145
    MCP1_Com_Hall2Theta_H51 = 3311146
    MCP1_Com_Hall2Theta_H52 = 3311147
    MCP1_Com_Hall2Theta_H53 = 3311148
    MCP1_Com_Hall2Theta_H54 = 3311149
    MCP1_Com_Hall2Theta_H55 = 3311150
    MCP1_Com_Hall2Theta_H56 = 3311151
    MCP1_Com_Hall2Theta_H57 = 3311152
    MCP1_Com_Hall2Theta_H60 = 3311153
    MCP1_Com_Hall2Theta_H61 = 3311154
    MCP1_Com_Hall2Theta_H62 = 3311155
    MCP1_Com_Hall2Theta_H63 = 3311156
    MCP1_Com_Hall2Theta_H64 = 3311157
    MCP1_Com_Hall2Theta_H65 = 3311158
    MCP1_Com_Hall2Theta_H66 = 3311159
    MCP1_Com_Hall2Theta_H67 = 3311160
    MCP1_Com_Hall2Theta_H70 = 3311161
    MCP1_Com_Hall2Theta_H71 = 3311162
    MCP1_Com_Hall2Theta_H72 = 3311163
    MCP1_Com_Hall2Theta_H73 = 3311164
    MCP1_Com_Hall2Theta_H74 = 3311165
    MCP1_Com_Hall2Theta_H75 = 3311166
    MCP1_Com_Hall2Theta_H76 = 3311167
    MCP1_Com_Hall2Theta_H77 = 3311168
    'lim&crop===================================
    CurContF32 = 3313152
    ''' <summary>
    ''' CurContF32 above is &amp;H328E and CurPeakF32 &amp;H328F. The entries down to
    ''' MCP1_CF_BoxCarSmplCnt fill &amp;H3290 to &amp;H3296, and the MtrStuck entries fill
    ''' &amp;H3298 to &amp;H329C.
    ''' </summary>
    CurPeakF32 = 3313408
    MCP1_CF_CurI2TPrd = 3313664
    MCP1_CF_CurErrWdw = 3313920
    MCP1_CF_CurErrPrd = 3314176
    Home_StopCur = 3314432
    Home_StopPrd = 3314688
    MCP1_CF_CtrlReg = 3314944
    MCP1_CF_BoxCarSmplCnt = 3315200
    MtrStuckCur = 3315712
    MtrStuckVel = 3315968
    MtrStuckPrd = 3316224
    MtrStuckBackVel = 3316480
    MtrStuckBackPrd = 3316736
    ''' <summary>
    ''' PosUPP and PosOPP are sub-indices 1 and 2 of one index, &amp;H329D.
    ''' </summary>
    MCP1_CF_PosUPP = 3316993
    MCP1_CF_PosOPP = 3316994
    ''' <summary>
    ''' VelOVP is &amp;H329E. OpFwdLimit to OpHardStop are &amp;H32A0 to &amp;H32A2, and the
    ''' ExtBreak entries are &amp;H32A9 and &amp;H32AA.
    ''' </summary>
    MCP1_CF_VelOVP = 3317248
    OpFwdLimit = 3317760
    OpBwdLimit = 3318016
    OpHardStop = 3318272
    MCP1_CL_ExtBreakVelLim = 3320064
    MCP1_CL_ExtBreakForcePrd = 3320320
    '=====================================
    'home
    HmStsBits = 3325952
    HmCfgBits = 3326208
    HmFSM = 3326464
    HmErrCode = 3326720
    HmErrCodeNameLen = 3326976
    ''' <summary>
    ''' The homing error-name table uses the same length-then-first-entry layout on &amp;H32C4 as
    ''' the function-name tables. HmMethodIdx below keeps its length, Min and Max at sub-indices 0,
    ''' 1 and 2 of &amp;H32CF.
    ''' </summary>
    HmErrCodeNameStartIndex = 3326977
    HrdStpFwdPos = 3328000
    HrdStpBwdPos = 3328256
    HrdStpCur = 3329024
    HmMethodIdxLen = 3329792
    HmMethodIdxMin = 3329793
    HmMethodIdxMax = 3329794
    'Operation
    OpAbort = 6293248
    ''' <summary>
    ''' OpAbort is &amp;H6007 and ErrorState is &amp;H603F, both at sub-index 0.
    ''' </summary>
    ErrorState = 6307584
    'DI
    CTW = 6307840
    ''' <summary>
    ''' CTW is &amp;H6040 and STW is &amp;H6041.
    ''' </summary>
    STW = 6308096
    'DO
    OpQickStop = 6314496
    ''' <summary>
    ''' OpQickStop is &amp;H605A, and the shutdown, disable, halt and fault entries follow at
    ''' &amp;H605B to &amp;H605E.
    ''' </summary>
    OpShutDown = 6314752
    OpDisable = 6315008
    OpHalt = 6315264
    OpFault = 6315520
    'DO [Modes]
    MotorMode = 6316032
    ''' <summary>
    ''' OpMode1 to OpMode3 sit outside the &amp;H6000 range: 2136065 = &amp;H209801, so they are
    ''' sub-indices 1 to 3 of &amp;H2098, while MotorMode is &amp;H6060.
    ''' </summary>
    OpMode1 = 2136065
    OpMode2 = 2136066
    OpMode3 = 2136067
    'DI [Modes]
    MotorModeDisplay = 6316288
    ''' <summary>
    ''' MotorModeDisplay is &amp;H6061, PosDemand &amp;H6062 and PosFdb &amp;H6064. From there the
    ''' members climb by index through &amp;H6087 for CurSlop.
    ''' </summary>
    PosDemand = 6316544
    PosFdb = 6317056
    PosErrWdw = 6317312
    PosErrPrd = 6317568
    PosRchWdw = 6317824
    PosRchPrd = 6318080
    VelDemand = 6318848
    VelFdb = 6319104
    VelRchWdw = 6319360
    VelRchPrd = 6319616
    VelThsWdw = 6319872
    VelThsPrd = 6320128
    CurTarget = 6320384
    CurCont = 6320896
    CurDemand = 6321152
    CurPeak = 6321408
    CurFdb = 6321920
    PosRefSoft = 6322688
    ''' <summary>
    ''' The two position-limit pairs are sub-indices 1 and 2 of &amp;H607B (PosLim) and &amp;H607D
    ''' (PosSoftLim), with Home_Offset at &amp;H607C between them.
    ''' </summary>
    PosLim_Min = 6322945
    PosLim_Max = 6322946
    Home_Offset = 6323200
    PosSoftLim_Min = 6323457
    PosSoftLim_Max = 6323458
    Velapp = 6323968
    VelPrfl = 6324480
    VelPrflEnd = 6324736
    AccPrfl = 6324992
    DecPrfl = 6325248
    QckStopDec = 6325504
    CurSlop = 6326016
    '======================Homing
    Home_Method = 6330368
    ''' <summary>
    ''' Home_Method is &amp;H6098. The two homing speeds are sub-indices 1 and 2 of &amp;H6099, and
    ''' Home_Acc is &amp;H609A.
    ''' </summary>
    Home_Spd_Switch = 6330625
    Home_Spd_Index = 6330626
    Home_Acc = 6330880
    'pos mode
    Pos_OpCode = 6353408
    ''' <summary>
    ''' Pos_OpCode above is &amp;H60F2. Pos_Demand, GDI, GDO and VelRefSoft take &amp;H60FC to
    ''' &amp;H60FF, and VelRefSoft holds the largest value in the enum.
    ''' </summary>
    Pos_Demand = 6355968
    GDI = 6356224
    GDO = 6356480
    VelRefSoft = 6356736
    '====ODlist

End Enum
