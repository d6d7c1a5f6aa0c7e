Public Class XtraDeviceUltra
    ' Device > Device Management > Ultra/TrueFace: the device screen showing the Ultra, TrueFace and HKSeries terminals of tblMachine.
End Class
