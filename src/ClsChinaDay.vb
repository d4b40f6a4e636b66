' Declares storage for lunar calendar data, meaning arrays for solar month, solar term and lunar
' year values that the constructor sizes but does not fill, plus a structure of string fields
' describing one date.
Imports System.Math
'   中国农历计算类
Public Class ClsChinaDay
    Private SolarMonth() As Integer
    '二十四节气       
    Private SolarTerm() As String
    '二十四节气算法   
    Private sTermInfo() As Double
    '农历数据定义
    Private LunarInfo() As Double
    '   农历中文描述
    Private NewLunarInfo() As String
    Public Sub New()
        ' VB array bounds are upper indices, so these arrays get 13, 25, 25 and 151 elements, and
        ' numbers start at 0 and strings at Nothing.
        SolarMonth = New Integer(12) {}
        SolarTerm = New String(24) {}
        sTermInfo = New Double(24) {}
        LunarInfo = New Double(150) {}
    End Sub
    ''' <summary>
    ''' A value type of seven strings, so each copy is independent and every field starts as
    ''' Nothing.
    ''' </summary>
    Public Structure ChinaDateInfo
        Public WestDate As String
        '公历生辰全描述
        Public WeekDate As String
        '公历星期描述
        Public ChinaDate As String
        '中国农历生辰描述
        Public Animal As String
        '生肖信息
        Public Term As String
        '二十四节气
        Public RestDay As String
        '休息日描述
        Public AllInfo As String
    End Structure
End Class
