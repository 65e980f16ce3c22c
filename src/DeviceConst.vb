''' <summary>
''' Assigns each kind of ship device a unique integer code, one Friend constant per device, visible
''' across the assembly. Codes run consecutively from 1 to 36 and then resume at 38 and 39, so
''' nothing here uses 37.
''' </summary>
Friend Module DeviceConst
    ' 装置常量
    Friend Const DEVICE_SAFETY_STOP As Integer = 1 '安全停止
    ''' <summary>
    ''' The three bay array versions are not adjacent: 1.0 takes code 2, while 1.5 and 2.0 take 38
    ''' and 39.
    ''' </summary>
    Friend Const DEVICE_BAY_ARRAY_10 As Integer = 2 '船舱阵列1.0
    Friend Const ATTACK_DRONE_LOCATOR As Integer = 3 '攻击无人机定位器
    Friend Const MINE_LOCATOR As Integer = 4 '地雷定位器
    Friend Const PLANET_LOCATOR As Integer = 5 '星球定位器
    Friend Const ATTACK_DRONE_IDENTIFIER As Integer = 6 '攻击无人机识别器
    Friend Const MINE_IDENTIFIER As Integer = 7 '地雷识别器
    Friend Const PLANET_IDENTIFIER As Integer = 8 '星球识别器
    ''' <summary>
    ''' The three scanner tiers hold consecutive codes 9, 10 and 11.
    ''' </summary>
    Friend Const REMOTE_PORT_SCANNER As Integer = 9 '远程端口扫描
    Friend Const REMOTE_PORT_SCANNER_DELUXE As Integer = 10 '远程端口扫描豪华版
    Friend Const REMOTE_PORT_SCANNER_PREMIUM As Integer = 11 '远程端口扫描特供版
    Friend Const EMERGENCY_SOL_RETURN As Integer = 12 '紧急回酒馆
    Friend Const WARP_SHIELD_DETECTOR As Integer = 13 '跃迁护盾探测器
    Friend Const WARP_SHIELD As Integer = 14 '跃迁护盾
    Friend Const WARP_SHIELD_NULLIFIER As Integer = 15 '跃迁护盾消除器
    Friend Const WARP_SHIELD_MISSILE_25 As Integer = 16 '跃迁护盾反制导弹25
    Friend Const WARP_SHIELD_MISSILE_100 As Integer = 17 '跃迁护盾反制导弹100
    Friend Const SNITCH_BEACON As Integer = 18 '告密者信标
    Friend Const SNITCH_BEACON_REPROGRAMMER As Integer = 19 '告密者信标重新程序
    Friend Const SNITCH_BEACON_SILENCER As Integer = 20 '告密者信标沉默器
    Friend Const SNITCH_BEACON_DETECTOR As Integer = 21 '告密者信标探测器
    Friend Const INFECTION_DETECTOR As Integer = 22 '病毒探测器
    Friend Const INFECTION_EMERGENCY_STOP As Integer = 23 '紧急停止病毒操作
    Friend Const ATTACK_DRONE_COORDINATOR As Integer = 24 '攻击无人机协调器
    Friend Const EECC_CALLING As Integer = 25 '发送地球呼叫信号
    Friend Const RANDOM_EMERGENCY_WARP As Integer = 26 '随机紧急跃迁
    Friend Const AUTO_PILOT_10 As Integer = 27 '自动驾驶仪10
    Friend Const AUTO_PILOT_25 As Integer = 28 '自动驾驶仪25
    Friend Const SECTOR_ISOLATOR As Integer = 29 '星域隔离器
    ''' <summary>
    ''' The number in a name is not the code; for example, FUEL_CELL_250 is code 30.
    ''' </summary>
    Friend Const FUEL_CELL_250 As Integer = 30 '燃料电池250
    Friend Const FUEL_CELL_500 As Integer = 31 '燃料电池500
    Friend Const FUEL_CELL_1000 As Integer = 32 '燃料电池1000
    Friend Const MESSAGE_BEACON_25 As Integer = 33 '消息信标25
    Friend Const MESSAGE_BEACON_ERASER As Integer = 34 '消息信标擦除器
    Friend Const MESSAGE_BEACON_SILENT_ERASER As Integer = 35 '消息信标静默擦除器
    Friend Const MESSAGE_BEACON_100 As Integer = 36 '消息信标100
    ''' <summary>
    ''' The sequence skips from 36 to 38 here, so a loop from 1 to 39 would meet the unassigned
    ''' value 37.
    ''' </summary>
    Friend Const DEVICE_BAY_ARRAY_15 As Integer = 38 '船舱阵列1.5
    Friend Const DEVICE_BAY_ARRAY_20 As Integer = 39 '船舱阵列2.0
End Module
