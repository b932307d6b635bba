Imports QuickParam

''' <summary>The parameter tabs against the device stand-in.</summary>
Public Class ParameterTests

    <Fact>
    Sub PWMOptionsTabReadsAndWritesEveryField()
        Ui.Run(Sub() Ui.ReadAndWrite(Ui.OpenMain(), "pwmoptions", New Dictionary(Of String, String) From {
            {"txtFreqPWM", "TimeReload"}, {"txtTrigCount", "TriggerCount"}, {"txtDithAmp", "DitherAmp"}, {"txtDithFreq", "DitherFreq"},
            {"txtPolChkIns", "Polarity"}, {"txtFilterPeriod", "FilterPeriod"}, {"txtSlopeInc", "SlopeInc"}, {"txtSlopeDec", "SlopeDec"},
            {"txtSlopeStepMin", "MinStep"}, {"txtSlopeStepInter", "SlopeStep"}, {"txtSlopeStepMax", "SlopeMax"}}))
    End Sub

    <Fact>
    Sub PWMFilterSlopeTabReadsAndWritesEveryChannel()
        Ui.Run(Sub() Ui.ReadAndWrite(Ui.OpenMain(), "pwmfilterslope", Ui.Channels("txtDitherChannel", "Dither_").Concat(Ui.Channels("txtFilerChannel", "Filter_")).Concat(Ui.Channels("txtPSlopeChannel", "PSlope_")).Concat(Ui.Channels("txtNSlopeChannel", "NSlope_")).ToDictionary(Function(f) f.Key, Function(f) f.Value)))
    End Sub
End Class
