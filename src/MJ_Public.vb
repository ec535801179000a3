Module MJ_Public

    ' 切り上げ
    Public Function ToRoundUp(ByVal Value As Double, _
                              Optional ByVal iKeta As Integer = 0) As Double
        Dim Valu As Double = Math.Pow(10, iKeta)
        ' The magnitude is rounded and the sign restored, so -1.231 gives -1.24. A Value of 0
        ' gives NaN.
        Return (Math.Ceiling(Math.Abs(Value * Valu)) / Valu) * (Value / Math.Abs(Value))
    End Function
    ' 切り捨て
    Public Function ToRoundDown(ByVal Value As Double, _
                              Optional ByVal iKeta As Integer = 0) As Double
        Dim Valu As Double = Math.Pow(10, iKeta)
        ' Rounds toward zero: -1.239 gives -1.23.
        Return (Math.Floor(Math.Abs(Value * Valu)) / Valu) * (Value / Math.Abs(Value))
    End Function
    ' 四捨五入
    Public Function ToHalfAdjust(ByVal Value As Double, _
                                 Optional ByVal iKeta As Integer = 0) As Double
        Dim Valu As Double = Math.Pow(10, iKeta) * 10
        ' Adding 5 rounds half away from zero: 1.2361 gives 1.24.
        Return (Math.Floor((Math.Abs(Value * Valu) + 5) / 10) / (Valu / 10)) * (Value / Math.Abs(Value))
    End Function


End Module
