Imports QuickParam

Public Class LookupTests

    <Fact>
    Sub PWMOptionAndChannelNamesResolveToTheirArraysAndUnknownNamesToNone()
        Assert.Equal(New Object() {cv_Polarity, 5, 4, 5}, {"Nr", "ArrNr", "ElemNr", "AckValRead"}.Select(Function(t) EmpfParam.SelectValues("Polarity", t)))
        Assert.Equal(New Object() {cv_Dither_7, 6, 6, 5}, {"Nr", "ArrNr", "ElemNr", "AckValWrite"}.Select(Function(t) EmpfParam.SelectValues("Dither_07", t)))
        Assert.Equal(New Object() {cv_NSlope_20, 9, 19}, {"Nr", "ArrNr", "ElemNr"}.Select(Function(t) EmpfParam.SelectValues("NSlope_20", t)))
        For Each unknown In {"Dither_21", "Filter_0", "PSlope_x", "SlopeMaximum"}
            ' An unknown name must leave all five found flags false.
            EmpfParam.SelectValues(unknown, "Nr")
            Assert.False(ValueFound_System Or ValueFound_PWMChan Or ValueFound_PWMOpt Or ValueFound_DCIn Or ValueFound_DCOut, unknown)
        Next
    End Sub
End Class
