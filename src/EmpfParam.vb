''' <summary>
''' Holds integer codes that number a device's parameters, plus a string table indexed by those
''' codes and a lookup dispatcher. The codes are grouped by hundreds: system values, two PWM channel
''' blocks, an options block, a DC-input block, and further blocks of 20 per-channel values. Within
''' each block the codes are consecutive, so entry n sits at the block base plus an offset.
''' SelectValues clears five public flags, then calls the group lookups in a fixed order: System,
''' PWMChan, PWMOpt, DCIn, DCOut. It stops at the first group whose flag is True after its call, and
''' the flags stay set afterwards for callers to read.
''' </summary>
Module EmpfParam
    'Maximale Werte:
    Public Const MaxValues As Integer = 1000 'Anzahl Werte Max

    'Systemtexte
    Public Const cv_SysAddress As Integer = 1
    ''' <summary>
    ''' The system codes use the low range up to 20, well below the first channel block at 100, so
    ''' the hundreds digit alone keeps this group apart from the others.
    ''' </summary>
    Public Const cv_OemCode As Integer = 2
    Public Const cv_TransmitPower As Integer = 3
    Public Const cv_FreqComp As Integer = 4
    Public Const cv_RSSI_Threshold As Integer = 5
    Public Const cv_PhaseComp As Integer = 6
    Public Const cv_GainComp As Integer = 7
    Public Const cv_RadioBaudRate As Integer = 8
    Public Const cv_TranscMode As Integer = 9
    Public Const cv_ChannelNo As Integer = 10 'Anzahl der Kanäle
    Public Const cv_ChStart As Integer = 11
    Public Const cv_ChStop As Integer = 12
    Public Const cv_ChBlockStart As Integer = 13
    Public Const cv_ChBlockStop As Integer = 14
    Public Const cv_BDDS_Release As Integer = 15
    Public Const cv_TimeSquelsh As Integer = 16
    Public Const cv_TimeTelegram As Integer = 17
    Public Const cv_TimeNotAus As Integer = 18
    Public Const cv_FreqBand As Integer = 19
    Public Const cv_value18 As Integer = 19
    Public Const cv_value19 As Integer = 20
    'PWMChannel1:
    Public Const cv_MinA_Channel_1 As Integer = 100
    ''' <summary>
    ''' The MinA code for channel n is 99 + n. For example, channel 2 is 101 and channel 20 is 119.
    ''' No constant here takes 120 through 149.
    ''' </summary>
    Public Const cv_MinA_Channel_2 As Integer = 101
    Public Const cv_MinA_Channel_3 As Integer = 102
    Public Const cv_MinA_Channel_4 As Integer = 103
    Public Const cv_MinA_Channel_5 As Integer = 104
    Public Const cv_MinA_Channel_6 As Integer = 105
    Public Const cv_MinA_Channel_7 As Integer = 106
    Public Const cv_MinA_Channel_8 As Integer = 107
    Public Const cv_MinA_Channel_9 As Integer = 108
    Public Const cv_MinA_Channel_10 As Integer = 109
    Public Const cv_MinA_Channel_11 As Integer = 110
    Public Const cv_MinA_Channel_12 As Integer = 111
    Public Const cv_MinA_Channel_13 As Integer = 112
    Public Const cv_MinA_Channel_14 As Integer = 113
    Public Const cv_MinA_Channel_15 As Integer = 114
    Public Const cv_MinA_Channel_16 As Integer = 115
    Public Const cv_MinA_Channel_17 As Integer = 116
    Public Const cv_MinA_Channel_18 As Integer = 117
    Public Const cv_MinA_Channel_19 As Integer = 118
    Public Const cv_MinA_Channel_20 As Integer = 119
    ''' <summary>
    ''' The MaxA block starts 50 above MinA, so the MaxA code for channel n is its MinA code + 50.
    ''' For example, channel 5 is 104 + 50 = 154.
    ''' </summary>
    Public Const cv_MaxA_Channel_1 As Integer = 150
    Public Const cv_MaxA_Channel_2 As Integer = 151
    Public Const cv_MaxA_Channel_3 As Integer = 152
    Public Const cv_MaxA_Channel_4 As Integer = 153
    Public Const cv_MaxA_Channel_5 As Integer = 154
    Public Const cv_MaxA_Channel_6 As Integer = 155
    Public Const cv_MaxA_Channel_7 As Integer = 156
    Public Const cv_MaxA_Channel_8 As Integer = 157
    Public Const cv_MaxA_Channel_9 As Integer = 158
    Public Const cv_MaxA_Channel_10 As Integer = 159
    Public Const cv_MaxA_Channel_11 As Integer = 160
    Public Const cv_MaxA_Channel_12 As Integer = 161
    Public Const cv_MaxA_Channel_13 As Integer = 162
    Public Const cv_MaxA_Channel_14 As Integer = 163
    Public Const cv_MaxA_Channel_15 As Integer = 164
    Public Const cv_MaxA_Channel_16 As Integer = 165
    Public Const cv_MaxA_Channel_17 As Integer = 166
    Public Const cv_MaxA_Channel_18 As Integer = 167
    Public Const cv_MaxA_Channel_19 As Integer = 168
    Public Const cv_MaxA_Channel_20 As Integer = 169
    'PWMChannel2:
    Public Const cv_MinB_Channel_1 As Integer = 200
    ''' <summary>
    ''' The second PWM block mirrors the first shifted by 100, so MinB for channel n equals MinA for
    ''' channel n + 100. For example, channel 6 is 105 + 100 = 205.
    ''' </summary>
    Public Const cv_MinB_Channel_2 As Integer = 201
    Public Const cv_MinB_Channel_3 As Integer = 202
    Public Const cv_MinB_Channel_4 As Integer = 203
    Public Const cv_MinB_Channel_5 As Integer = 204
    Public Const cv_MinB_Channel_6 As Integer = 205
    Public Const cv_MinB_Channel_7 As Integer = 206
    Public Const cv_MinB_Channel_8 As Integer = 207
    Public Const cv_MinB_Channel_9 As Integer = 208
    Public Const cv_MinB_Channel_10 As Integer = 209
    Public Const cv_MinB_Channel_11 As Integer = 210
    Public Const cv_MinB_Channel_12 As Integer = 211
    Public Const cv_MinB_Channel_13 As Integer = 212
    Public Const cv_MinB_Channel_14 As Integer = 213
    Public Const cv_MinB_Channel_15 As Integer = 214
    Public Const cv_MinB_Channel_16 As Integer = 215
    Public Const cv_MinB_Channel_17 As Integer = 216
    Public Const cv_MinB_Channel_18 As Integer = 217
    Public Const cv_MinB_Channel_19 As Integer = 218
    Public Const cv_MinB_Channel_20 As Integer = 219
    ''' <summary>
    ''' MaxB equals MinB + 50, which is also MaxA + 100. For example, channel 20 is 219 + 50 = 269.
    ''' </summary>
    Public Const cv_MaxB_Channel_1 As Integer = 250
    Public Const cv_MaxB_Channel_2 As Integer = 251
    Public Const cv_MaxB_Channel_3 As Integer = 252
    Public Const cv_MaxB_Channel_4 As Integer = 253
    Public Const cv_MaxB_Channel_5 As Integer = 254
    Public Const cv_MaxB_Channel_6 As Integer = 255
    Public Const cv_MaxB_Channel_7 As Integer = 256
    Public Const cv_MaxB_Channel_8 As Integer = 257
    Public Const cv_MaxB_Channel_9 As Integer = 258
    Public Const cv_MaxB_Channel_10 As Integer = 259
    Public Const cv_MaxB_Channel_11 As Integer = 260
    Public Const cv_MaxB_Channel_12 As Integer = 261
    Public Const cv_MaxB_Channel_13 As Integer = 262
    Public Const cv_MaxB_Channel_14 As Integer = 263
    Public Const cv_MaxB_Channel_15 As Integer = 264
    Public Const cv_MaxB_Channel_16 As Integer = 265
    Public Const cv_MaxB_Channel_17 As Integer = 266
    Public Const cv_MaxB_Channel_18 As Integer = 267
    Public Const cv_MaxB_Channel_19 As Integer = 268
    Public Const cv_MaxB_Channel_20 As Integer = 269
    'BDDSOptions
    Public Const cv_AppPar_0 As Integer = 300
    ''' <summary>
    ''' These codes count from 0 rather than 1, so AppPar_k is 300 + k and the sixteen entries run
    ''' from 300 to 315.
    ''' </summary>
    Public Const cv_AppPar_1 As Integer = 301
    Public Const cv_AppPar_2 As Integer = 302
    Public Const cv_AppPar_3 As Integer = 303
    Public Const cv_AppPar_4 As Integer = 304
    Public Const cv_AppPar_5 As Integer = 305
    Public Const cv_AppPar_6 As Integer = 306
    Public Const cv_AppPar_7 As Integer = 307
    Public Const cv_AppPar_8 As Integer = 308
    Public Const cv_AppPar_9 As Integer = 309
    Public Const cv_AppPar_10 As Integer = 310
    Public Const cv_AppPar_11 As Integer = 311
    Public Const cv_AppPar_12 As Integer = 312
    Public Const cv_AppPar_13 As Integer = 313
    Public Const cv_AppPar_14 As Integer = 314
    Public Const cv_AppPar_15 As Integer = 315
    'DCIn
    Public Const cv_Imax_n_0 As Integer = 400
    ''' <summary>
    ''' The DC-input block is split into four sub-blocks 25 apart: Imax_n at 400, Imin_n at 425,
    ''' Imin_p at 450 and Imax_p at 475. Index k (0 to 9) adds directly to the base, so Imin_p_3 is
    ''' 450 + 3 = 453.
    ''' </summary>
    Public Const cv_Imax_n_1 As Integer = 401
    Public Const cv_Imax_n_2 As Integer = 402
    Public Const cv_Imax_n_3 As Integer = 403
    Public Const cv_Imax_n_4 As Integer = 404
    Public Const cv_Imax_n_5 As Integer = 405
    Public Const cv_Imax_n_6 As Integer = 406
    Public Const cv_Imax_n_7 As Integer = 407
    Public Const cv_Imax_n_8 As Integer = 408
    Public Const cv_Imax_n_9 As Integer = 409
    ''' <summary>
    ''' Imin_n_k is 425 + k. This is 25 above the matching Imax_n_k, so Imin_n_9 is 409 + 25 = 434.
    ''' </summary>
    Public Const cv_Imin_n_0 As Integer = 425
    Public Const cv_Imin_n_1 As Integer = 426
    Public Const cv_Imin_n_2 As Integer = 427
    Public Const cv_Imin_n_3 As Integer = 428
    Public Const cv_Imin_n_4 As Integer = 429
    Public Const cv_Imin_n_5 As Integer = 430
    Public Const cv_Imin_n_6 As Integer = 431
    Public Const cv_Imin_n_7 As Integer = 432
    Public Const cv_Imin_n_8 As Integer = 433
    Public Const cv_Imin_n_9 As Integer = 434
    ''' <summary>
    ''' Imin_p_k is 450 + k, continuing the 25-step spacing of the sub-blocks.
    ''' </summary>
    Public Const cv_Imin_p_0 As Integer = 450
    Public Const cv_Imin_p_1 As Integer = 451
    Public Const cv_Imin_p_2 As Integer = 452
    Public Const cv_Imin_p_3 As Integer = 453
    Public Const cv_Imin_p_4 As Integer = 454
    Public Const cv_Imin_p_5 As Integer = 455
    Public Const cv_Imin_p_6 As Integer = 456
    Public Const cv_Imin_p_7 As Integer = 457
    Public Const cv_Imin_p_8 As Integer = 458
    Public Const cv_Imin_p_9 As Integer = 459
    ''' <summary>
    ''' Imax_p_k is 475 + k, so the last DC-input code in this sub-block is 484.
    ''' </summary>
    Public Const cv_Imax_p_0 As Integer = 475
    Public Const cv_Imax_p_1 As Integer = 476
    Public Const cv_Imax_p_2 As Integer = 477
    Public Const cv_Imax_p_3 As Integer = 478
    Public Const cv_Imax_p_4 As Integer = 479
    Public Const cv_Imax_p_5 As Integer = 480
    Public Const cv_Imax_p_6 As Integer = 481
    Public Const cv_Imax_p_7 As Integer = 482
    Public Const cv_Imax_p_8 As Integer = 483
    Public Const cv_Imax_p_9 As Integer = 484
    ''' <summary>
    ''' From 500 on, the codes are single settings rather than per-channel runs. Only 500 and 501
    ''' are taken below 510.
    ''' </summary>
    Public Const cv_Can_par0 As Integer = 500
    Public Const cv_Can_par1 As Integer = 501
    ''' <summary>
    ''' 510 to 512 form a separate small run, starting ten above the CAN codes.
    ''' </summary>
    Public Const cv_HW_Code As Integer = 510
    Public Const cv_ProdNr As Integer = 511
    Public Const cv_ProdDate As Integer = 512
    ''' <summary>
    ''' 525 to 535 are consecutive single settings, so an entry's position in this run is its code
    ''' minus 525. For example, cv_Polarity is 532 - 525 = 7.
    ''' </summary>
    Public Const cv_TimeReload As Integer = 525
    Public Const cv_TriggerCount As Integer = 526
    Public Const cv_DitherAmp As Integer = 527
    Public Const cv_DitherFreq As Integer = 528
    Public Const cv_SlopeInc As Integer = 529
    Public Const cv_SlopeDec As Integer = 530
    Public Const cv_MinStep As Integer = 531
    Public Const cv_Polarity As Integer = 532
    Public Const cv_FilterPeriod As Integer = 533
    Public Const cv_SlopeStep As Integer = 534
    Public Const cv_SlopeMax As Integer = 535
    ''' <summary>
    ''' The number in these names is not the offset: Par_n is 538 + n. For example, Par_12 is 550
    ''' and Par_20 is 558.
    ''' </summary>
    Public Const cv_Par_12 As Integer = 550
    Public Const cv_Par_13 As Integer = 551
    Public Const cv_Par_14 As Integer = 552
    Public Const cv_Par_15 As Integer = 553
    Public Const cv_Par_16 As Integer = 554
    Public Const cv_Par_17 As Integer = 555
    Public Const cv_Par_18 As Integer = 556
    Public Const cv_Par_19 As Integer = 557
    Public Const cv_Par_20 As Integer = 558
    ''' <summary>
    ''' From 600 upward, each per-channel block is 50 wide, with channel n at base + n - 1. The
    ''' bases are Dither 600, Filter 650, PSlope 700, NSlope 750, MinDC 800, MaxDC 850, DCType 900
    ''' and DC_Null 950.
    ''' </summary>
    Public Const cv_Dither_1 As Integer = 600
    Public Const cv_Dither_2 As Integer = 601
    Public Const cv_Dither_3 As Integer = 602
    Public Const cv_Dither_4 As Integer = 603
    Public Const cv_Dither_5 As Integer = 604
    Public Const cv_Dither_6 As Integer = 605
    Public Const cv_Dither_7 As Integer = 606
    Public Const cv_Dither_8 As Integer = 607
    Public Const cv_Dither_9 As Integer = 608
    Public Const cv_Dither_10 As Integer = 609
    Public Const cv_Dither_11 As Integer = 610
    Public Const cv_Dither_12 As Integer = 611
    Public Const cv_Dither_13 As Integer = 612
    Public Const cv_Dither_14 As Integer = 613
    Public Const cv_Dither_15 As Integer = 614
    Public Const cv_Dither_16 As Integer = 615
    Public Const cv_Dither_17 As Integer = 616
    Public Const cv_Dither_18 As Integer = 617
    Public Const cv_Dither_19 As Integer = 618
    Public Const cv_Dither_20 As Integer = 619
    ''' <summary>
    ''' Filter for channel n is 649 + n. For example, channel 10 is 659.
    ''' </summary>
    Public Const cv_Filter_1 As Integer = 650
    Public Const cv_Filter_2 As Integer = 651
    Public Const cv_Filter_3 As Integer = 652
    Public Const cv_Filter_4 As Integer = 653
    Public Const cv_Filter_5 As Integer = 654
    Public Const cv_Filter_6 As Integer = 655
    Public Const cv_Filter_7 As Integer = 656
    Public Const cv_Filter_8 As Integer = 657
    Public Const cv_Filter_9 As Integer = 658
    Public Const cv_Filter_10 As Integer = 659
    Public Const cv_Filter_11 As Integer = 660
    Public Const cv_Filter_12 As Integer = 661
    Public Const cv_Filter_13 As Integer = 662
    Public Const cv_Filter_14 As Integer = 663
    Public Const cv_Filter_15 As Integer = 664
    Public Const cv_Filter_16 As Integer = 665
    Public Const cv_Filter_17 As Integer = 666
    Public Const cv_Filter_18 As Integer = 667
    Public Const cv_Filter_19 As Integer = 668
    Public Const cv_Filter_20 As Integer = 669
    ''' <summary>
    ''' PSlope for channel n is 699 + n, and NSlope below is the same code + 50.
    ''' </summary>
    Public Const cv_PSlope_1 As Integer = 700
    Public Const cv_PSlope_2 As Integer = 701
    Public Const cv_PSlope_3 As Integer = 702
    Public Const cv_PSlope_4 As Integer = 703
    Public Const cv_PSlope_5 As Integer = 704
    Public Const cv_PSlope_6 As Integer = 705
    Public Const cv_PSlope_7 As Integer = 706
    Public Const cv_PSlope_8 As Integer = 707
    Public Const cv_PSlope_9 As Integer = 708
    Public Const cv_PSlope_10 As Integer = 709
    Public Const cv_PSlope_11 As Integer = 710
    Public Const cv_PSlope_12 As Integer = 711
    Public Const cv_PSlope_13 As Integer = 712
    Public Const cv_PSlope_14 As Integer = 713
    Public Const cv_PSlope_15 As Integer = 714
    Public Const cv_PSlope_16 As Integer = 715
    Public Const cv_PSlope_17 As Integer = 716
    Public Const cv_PSlope_18 As Integer = 717
    Public Const cv_PSlope_19 As Integer = 718
    Public Const cv_PSlope_20 As Integer = 719
    ''' <summary>
    ''' NSlope for channel n is 749 + n. For example, channel 3 is 752, which is PSlope channel 3
    ''' (702) + 50.
    ''' </summary>
    Public Const cv_NSlope_1 As Integer = 750
    Public Const cv_NSlope_2 As Integer = 751
    Public Const cv_NSlope_3 As Integer = 752
    Public Const cv_NSlope_4 As Integer = 753
    Public Const cv_NSlope_5 As Integer = 754
    Public Const cv_NSlope_6 As Integer = 755
    Public Const cv_NSlope_7 As Integer = 756
    Public Const cv_NSlope_8 As Integer = 757
    Public Const cv_NSlope_9 As Integer = 758
    Public Const cv_NSlope_10 As Integer = 759
    Public Const cv_NSlope_11 As Integer = 760
    Public Const cv_NSlope_12 As Integer = 761
    Public Const cv_NSlope_13 As Integer = 762
    Public Const cv_NSlope_14 As Integer = 763
    Public Const cv_NSlope_15 As Integer = 764
    Public Const cv_NSlope_16 As Integer = 765
    Public Const cv_NSlope_17 As Integer = 766
    Public Const cv_NSlope_18 As Integer = 767
    Public Const cv_NSlope_19 As Integer = 768
    Public Const cv_NSlope_20 As Integer = 769
    ''' <summary>
    ''' MinDC for channel n is 799 + n, and MaxDC for the same channel is 50 higher.
    ''' </summary>
    Public Const cv_MinDC_1 As Integer = 800
    Public Const cv_MinDC_2 As Integer = 801
    Public Const cv_MinDC_3 As Integer = 802
    Public Const cv_MinDC_4 As Integer = 803
    Public Const cv_MinDC_5 As Integer = 804
    Public Const cv_MinDC_6 As Integer = 805
    Public Const cv_MinDC_7 As Integer = 806
    Public Const cv_MinDC_8 As Integer = 807
    Public Const cv_MinDC_9 As Integer = 808
    Public Const cv_MinDC_10 As Integer = 809
    Public Const cv_MinDC_11 As Integer = 810
    Public Const cv_MinDC_12 As Integer = 811
    Public Const cv_MinDC_13 As Integer = 812
    Public Const cv_MinDC_14 As Integer = 813
    Public Const cv_MinDC_15 As Integer = 814
    Public Const cv_MinDC_16 As Integer = 815
    Public Const cv_MinDC_17 As Integer = 816
    Public Const cv_MinDC_18 As Integer = 817
    Public Const cv_MinDC_19 As Integer = 818
    Public Const cv_MinDC_20 As Integer = 819
    ''' <summary>
    ''' MaxDC for channel n is 849 + n. For example, channel 1 is 850.
    ''' </summary>
    Public Const cv_MaxDC_1 As Integer = 850
    Public Const cv_MaxDC_2 As Integer = 851
    Public Const cv_MaxDC_3 As Integer = 852
    Public Const cv_MaxDC_4 As Integer = 853
    Public Const cv_MaxDC_5 As Integer = 854
    Public Const cv_MaxDC_6 As Integer = 855
    Public Const cv_MaxDC_7 As Integer = 856
    Public Const cv_MaxDC_8 As Integer = 857
    Public Const cv_MaxDC_9 As Integer = 858
    Public Const cv_MaxDC_10 As Integer = 859
    Public Const cv_MaxDC_11 As Integer = 860
    Public Const cv_MaxDC_12 As Integer = 861
    Public Const cv_MaxDC_13 As Integer = 862
    Public Const cv_MaxDC_14 As Integer = 863
    Public Const cv_MaxDC_15 As Integer = 864
    Public Const cv_MaxDC_16 As Integer = 865
    Public Const cv_MaxDC_17 As Integer = 866
    Public Const cv_MaxDC_18 As Integer = 867
    Public Const cv_MaxDC_19 As Integer = 868
    Public Const cv_MaxDC_20 As Integer = 869
    ''' <summary>
    ''' DCType for channel n is 899 + n.
    ''' </summary>
    Public Const cv_DCType_1 As Integer = 900
    Public Const cv_DCType_2 As Integer = 901
    Public Const cv_DCType_3 As Integer = 902
    Public Const cv_DCType_4 As Integer = 903
    Public Const cv_DCType_5 As Integer = 904
    Public Const cv_DCType_6 As Integer = 905
    Public Const cv_DCType_7 As Integer = 906
    Public Const cv_DCType_8 As Integer = 907
    Public Const cv_DCType_9 As Integer = 908
    Public Const cv_DCType_10 As Integer = 909
    Public Const cv_DCType_11 As Integer = 910
    Public Const cv_DCType_12 As Integer = 911
    Public Const cv_DCType_13 As Integer = 912
    Public Const cv_DCType_14 As Integer = 913
    Public Const cv_DCType_15 As Integer = 914
    Public Const cv_DCType_16 As Integer = 915
    Public Const cv_DCType_17 As Integer = 916
    Public Const cv_DCType_18 As Integer = 917
    Public Const cv_DCType_19 As Integer = 918
    Public Const cv_DCType_20 As Integer = 919
    ''' <summary>
    ''' DC_Null for channel n is 949 + n. Channel 20 gives 969, the highest code in this module,
    ''' which still fits inside the 0 to 1000 index range of s.
    ''' </summary>
    Public Const cv_DC_Null_1 As Integer = 950
    Public Const cv_DC_Null_2 As Integer = 951
    Public Const cv_DC_Null_3 As Integer = 952
    Public Const cv_DC_Null_4 As Integer = 953
    Public Const cv_DC_Null_5 As Integer = 954
    Public Const cv_DC_Null_6 As Integer = 955
    Public Const cv_DC_Null_7 As Integer = 956
    Public Const cv_DC_Null_8 As Integer = 957
    Public Const cv_DC_Null_9 As Integer = 958
    Public Const cv_DC_Null_10 As Integer = 959
    Public Const cv_DC_Null_11 As Integer = 960
    Public Const cv_DC_Null_12 As Integer = 961
    Public Const cv_DC_Null_13 As Integer = 962
    Public Const cv_DC_Null_14 As Integer = 963
    Public Const cv_DC_Null_15 As Integer = 964
    Public Const cv_DC_Null_16 As Integer = 965
    Public Const cv_DC_Null_17 As Integer = 966
    Public Const cv_DC_Null_18 As Integer = 967
    Public Const cv_DC_Null_19 As Integer = 968
    Public Const cv_DC_Null_20 As Integer = 969

    ''' <summary>
    ''' SelectValues sets these five group flags to False at the start of every call and reads them
    ''' after each group lookup. After SelectValues returns, the flag that is True names the group
    ''' that matched. If none is True, no group matched.
    ''' </summary>
    Public ValueFound_System As Boolean
    Public ValueFound_PWMChan As Boolean
    Public ValueFound_PWMOpt As Boolean
    Public ValueFound_DCIn As Boolean
    Public ValueFound_DCOut As Boolean
    Public ValueFoundAtAll As Boolean

    ''' <summary>
    ''' The array has indices 0 through 1000, which is 1001 slots. Every cv_ code (the highest is
    ''' 969) and MaxValues itself are therefore valid indices.
    ''' </summary>
    Public s(0 To 1000) As String

    ''' <summary>
    ''' The parameters and the return value have no As clause, so they are typed Object. Both
    ''' arguments are handed unchanged to each group lookup. The function returns the result of the
    ''' first lookup whose flag is True after its call. If none is set, it returns the System
    ''' lookup's result, so callers must check the flags to tell a match from a miss.
    ''' </summary>
    Public Function SelectValues(ByVal StringVal, ByVal StringType)
        ' Clearing all flags first is what makes the cascade work. Without it, a True left over
        ' from an earlier call would make a later check pass even though this call's lookup found
        ' nothing, and a stale group's result would be returned.
        ValueFound_System = False
        ValueFound_PWMChan = False
        ValueFound_PWMOpt = False
        ValueFound_DCIn = False
        ValueFound_DCOut = False
        ' The System lookup always runs, and it runs first. Its result is kept in Results_System
        ' because it is also the fallback return value when no group matches.
        Dim Results_System = SelectValues_System(StringVal, StringType)
        ' If the System flag is True after the call, no other lookup runs, so the other groups are
        ' never consulted for a value the System lookup claims.
        If ValueFound_System Then
            Return Results_System
        Else
            ' This is reached only when the System flag stayed False. Each deeper branch likewise
            ' runs only if all earlier flags were False. For example, if System misses and PWMChan
            ' sets its flag, then PWMOpt, DCIn and DCOut are never called.
            Dim Results_PWMChan = SelectValues_PWMChan(StringVal, StringType)
            If ValueFound_PWMChan Then
                Return Results_PWMChan
            Else
                ' This is the third lookup in the order. It is called only after both System and
                ' PWMChan left their flags False.
                Dim Results_PWMOpt = SelectValues_PWMOpt(StringVal, StringType)
                If ValueFound_PWMOpt Then
                    Return Results_PWMOpt
                Else
                    ' This is the fourth lookup. It is tried only after System, PWMChan and PWMOpt
                    ' have all missed.
                    Dim Results_DCIn = SelectValues_DCIn(StringVal, StringType)
                    If ValueFound_DCIn Then
                        Return Results_DCIn
                    Else
                        ' This is the last lookup in the chain. A call that reaches this line has
                        ' run all five lookups.
                        Dim Results_DCOut = SelectValues_DCOut(StringVal, StringType)
                        If ValueFound_DCOut Then
                            Return Results_DCOut
                        Else
                            ' When no flag is set, the System result is returned even though
                            ' System did not match. All five flags stay False in this case, and
                            ' that state is the only sign of the miss.
                            Return Results_System
                        End If
                    End If
                End If
            End If
        End If
    End Function
End Module
