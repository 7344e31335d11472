''' <summary>
''' The rules of OPCQualityCodes, range by range: each range's bounds, the Case Else that its
''' unlisted codes reach, and the texts for a value outside 0–255.
''' </summary>
Public Class OPCQualityCodesTests

    ''' <summary>
    ''' The tail given for a code whose value has no named substatus in its range; Check only tests
    ''' the end of each description.
    ''' </summary>
    Private Const NoSubstatus As String = "No Substatus and no Limit status defined by the Fieldbus Data Quality Specification (section 4.4.1 in the H1 Final Specifications)"
    Private ReadOnly codes As New OPCQualityCodes()

    ''' <summary>
    ''' Checks both functions for one code, so definition and description are tested against the
    ''' same range bounds.
    ''' </summary>
    Private Sub Check(ByVal code As Long, ByVal definition As String, ByVal description As String)
        Assert.Equal(definition, codes.GetQualityDefinition(code))
        Assert.EndsWith(description, codes.GetQualityDescription(code))
    End Sub

    <Fact>
    Public Sub BadRange()
        ' 0–63 is bad, 64–127 uncertain, 128–191 not used by OPC and 192–255 good; each test
        ' probes a range's first and last values and gaps between named substatuses.
        Check(0, "OPC_QUALITY_BAD", "= BadNonSpecific)")
        Check(31, "OPC_QUALITY_BAD", "= BadOutOfServiceC)")
        Check(32, "OPC_QUALITY_BAD", NoSubstatus)
        Check(63, "OPC_QUALITY_BAD", NoSubstatus)
    End Sub

    <Fact>
    Public Sub UncertainRange()
        Check(64, "OPC_QUALITY_UNCERTAIN", "= UncertainNonSpecific)")
        Check(103, "OPC_QUALITY_UNCERTAIN", "= UncertainSensorCalibrationC)")
        Check(104, "OPC_QUALITY_UNCERTAIN", NoSubstatus)
        Check(127, "OPC_QUALITY_UNCERTAIN", NoSubstatus)
    End Sub

    <Fact>
    Public Sub NotUsedRange()
        ' In this range 128 and 167 have names, while 129, 156 and 191 fall through to the
        ' no-substatus text.
        Check(128, "Not used by OPC", "= GoodNonCascOk)")
        Check(129, "Not used by OPC", NoSubstatus)
        Check(156, "Not used by OPC", NoSubstatus)
        Check(167, "Not used by OPC", "= GoodNonCascMaintenanceRequiredC)")
        Check(191, "Not used by OPC", NoSubstatus)
    End Sub

    <Fact>
    Public Sub GoodRange()
        Check(192, "OPC_QUALITY_GOOD", "= GoodCascOk)")
        Check(194, "OPC_QUALITY_GOOD", NoSubstatus)
        Check(208, "OPC_QUALITY_GOOD", NoSubstatus)
        Check(227, "OPC_QUALITY_GOOD", "= GoodCascInitiateFailSafeC)")
        Check(255, "OPC_QUALITY_GOOD", NoSubstatus)
    End Sub

    <Fact>
    Public Sub OutOfRangeGivesTheNotFoundTexts()
        Check(-1, "No Quality Code found", "No Quality Description found")
        Check(256, "No Quality Code found", "No Quality Description found")
    End Sub
End Class
