''' <summary>
''' The controller's register map and the data the communication cycle reads into.
''' </summary>
Module Define_BQ1

    ''' <summary>Status coils (function 1): 80 coils, 16 a word in RealTimeByteData.</summary>
    Public Const Addr_JianKong As Integer = 0
    ''' <summary>Monitor registers (function 3): 59 registers into RealTimeData.</summary>
    Public Const Addr_Monitor As Integer = 0
    ''' <summary>Calibration coefficients: 24 registers into JZCSData.</summary>
    Public Const Addr_Adjust_9000 As Integer = 9000
    ''' <summary>Remote command coils (function 5): command n is coil Addr_Fun_05 + n - 1.</summary>
    Public Const Addr_Fun_05 As Integer = 100

    Public BigConfig_1000 As BigConfig

    ''' <summary>
    ''' Monitor registers: 0-5 line voltages and 6-11 phase voltages of sources 1 and 2, 28-29 the
    ''' closing feedback voltages, 33-40 status codes and their timers, 41-44 hardware version and
    ''' software date.
    ''' </summary>
    Public RealTimeData(58) As UShort
    ''' <summary>The 80 status coils, 16 a word.</summary>
    Public RealTimeByteData(4) As UShort
    Public JZCSData(23) As UShort
    Public JZDataBuf(0) As UShort

    Public Status_S1_C() As String = {"A电源正常", "A电源异常", "A电源等待", "A电源正常延时", "A电源异常延时"}
    Public Status_S1_TW() As String = {"A電源正常", "A電源異常", "A電源等待", "A電源正常延時", "A電源異常延時"}
    Public Status_S1_E() As String = {"A Normal", "A Abnormal", "A Waiting", "A Normal Delay", "A Abnormal Delay"}
    Public Status_S2_C() As String = {"B电源正常", "B电源异常", "B电源等待", "B电源正常延时", "B电源异常延时"}
    Public Status_S2_TW() As String = {"B電源正常", "B電源異常", "B電源等待", "B電源正常延時", "B電源異常延時"}
    Public Status_S2_E() As String = {"B Normal", "B Abnormal", "B Waiting", "B Normal Delay", "B Abnormal Delay"}
    Public Status_Gen_C() As String = {"发电机组停机", "发电机组运行", "发电机组等待", "发电机组开机延时", "发电机组停机延时"}
    Public Status_Gen_TW() As String = {"發電機組停機", "發電機組運行", "發電機組等待", "發電機組開機延時", "發電機組停機延時"}
    Public Status_Gen_E() As String = {"Genset Stopped", "Genset Running", "Genset Waiting", "Genset Start Delay", "Genset Stop Delay"}
    Public Status_ATS_C() As String = {"A电源合闸", "B电源合闸", "分闸", "转换延时", "分闸延时"}
    Public Status_ATS_TW() As String = {"A電源合閘", "B電源合閘", "分閘", "轉換延時", "分閘延時"}
    Public Status_ATS_E() As String = {"A Closed", "B Closed", "Open", "Transfer Delay", "Open Delay"}

    Public ACMainUse_C() As String = {"A电源主用", "B电源主用"}
    Public ACMainUse_TW() As String = {"A電源主用", "B電源主用"}
    Public ACMainUse_E() As String = {"A Master", "B Master"}

    ''' <summary>Closing output direction.</summary>
    Public HXSCFX_C() As String = {"正向", "反向"}
    Public HXSCFX_TW() As String = {"正向", "反向"}
    Public HXSCFX_E() As String = {"Forward", "Reverse"}

    Public Input_552_C() As String = {"输入口1", "输入口2"}
    Public Input_552_TW() As String = {"輸入口1", "輸入口2"}
    Public Input_552_E() As String = {"Input 1", "Input 2"}
    Public Output_552_C() As String = {"输出口1", "输出口2"}
    Public Output_552_TW() As String = {"輸出口1", "輸出口2"}
    Public Output_552_E() As String = {"Output 1", "Output 2"}
    Public Input_553_C() As String = {"输入口1", "输入口2", "输入口3"}
    Public Input_553_TW() As String = {"輸入口1", "輸入口2", "輸入口3"}
    Public Input_553_E() As String = {"Input 1", "Input 2", "Input 3"}
    Public Output_553_C() As String = {"输出口1", "输出口2", "输出口3", "输出口4"}
    Public Output_553_TW() As String = {"輸出口1", "輸出口2", "輸出口3", "輸出口4"}
    Public Output_553_E() As String = {"Output 1", "Output 2", "Output 3", "Output 4"}

End Module
