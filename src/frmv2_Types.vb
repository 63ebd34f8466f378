''' <summary>
''' Values after Sys_other are implicit, so Sys_2_way is 1 and Sys_7_1 is 16. Inserting a member
''' shifts every later value.
''' </summary>
Public Enum Sys_config_type
    Sys_other = 0
    Sys_2_way
    Sys_3_way
    Sys_4_way
    Sys_5_way
    Sys_6_way
    Sys_sub
    Sys_2_full
    Sys_2_full_sub
    Sys_2_way_2
    Sys_2_way_2_sub
    Sys_3_way_2
    Sys_3_way_2_sub
    Sys_4_way_2
    Sys_4_full
    Sys_5_1
    Sys_7_1
End Enum

Public Enum driver_type_enum
    woofer = 0
    midrange = 1
    tweeter = 2
End Enum

Public Enum Driver_Shape_enum
    Cone = 0
    Dome
    Horn
    Ribbon
End Enum

Public Enum Amp_config
    Single_ended = 0
    Bridged
    External
End Enum

''' <summary>
''' Values count up from 0, so Analog is 7 and DCX2496 is 8. Appending keeps the existing numbers.
''' </summary>
Public Enum DSP_type ' Add value if digital processor is changed
    ADAU1701 = 0 ' ADAU1701 Allows multiple I2C addresses, supports Windows Driver 12. Could incorporate old.
    ADAU145x ' ADAU145x New products only
    STA328 ' STA328 with own EEPROM for I2C address
    STA308a
    TAS3004 ' TAS3004 with own EEPROM for I2C address
    TAS5756
    TAS5508
    Analog
    DCX2496 ' No display or control
End Enum

Public Enum Program_type
    ASD = 0
    PSD
    PSD_Lite
End Enum

Public Enum Board_type
    STA328_USB = 0
    STA308a_with_USB_Delay
    STA308a_Multichannel
    miniDSP_Piggyback
    NS2a_Soundbar_Amp
    TDA7492_Motherboard
    Line_Array_Amp1
    NS3_TAS5756_Amp
    TAS5518_multichannel_amp
    TI_TAS5010_Eval_Board
    Crossover_Vol_BSC
    Behringer_DCX2496
End Enum

''' <summary>
''' With no explicit value, Analog1 starts at 0.
''' </summary>
Public Enum Source_select
    Analog1
    Analog2
    I2S0
    I2S1
    I2S2
    I2s3
End Enum

Public Enum Driver_config_enum
    Single_driver
    Two_parallel
    Two_series
    Three_parallel
    Three_series
    Four_series_parallel
    Two_compound_parallel
    Two_compound_series
End Enum
