' Turns a numeric quality value into readable text, either a coarse band name or a detailed
' description of one exact code. Both methods split 0 to 255 into four bands of 64 values each, so
' a value's band is its integer quotient by 64. Anything outside 0 to 255 gets a fixed fallback
' string rather than an exception. Inside a band, the description method matches exact values and
' sends every unlisted value to a shared default text. Neither method keeps state, but each writes
' out its own band limits, so a change to one must be copied to the other for their results to
' agree.
Option Strict Off
Option Explicit On 
''' <summary>
''' The class has no fields, so an instance only gives access to the two lookups; creating one per
''' call or sharing a single instance gives the same results. With Option Strict Off, an argument of
''' another numeric type is converted implicitly to Long before any range test runs.
''' </summary>
Public Class OPCQualityCodes

    ''' <summary>
    ''' Returns only the band name, by testing the four ranges in ascending order. The ranges are
    ''' contiguous and do not overlap, so at most one branch can match and the order of the tests
    ''' does not change the result. For example, 70 fails the first test because it is above 63 and
    ''' passes the second, giving the uncertain band, which agrees with 70 \ 64 = 1.
    ''' </summary>
    Public Function GetQualityDefinition(ByVal lngQty As Long) As String

        'First check to see if the value is valid
        If lngQty >= 0 And lngQty <= 63 Then 'OPC_QUALITY_BAD
            ' Every value whose quotient by 64 is 0 lands here, whatever its lower six bits hold,
            ' so 0 and 63 give the same name.
            Return "OPC_QUALITY_BAD"

        ElseIf lngQty >= 64 And lngQty <= 127 Then 'OPC_QUALITY_UNCERTAIN
            ' Band 1 covers 64 to 127; as with every band here, the exact value inside the range
            ' has no effect on the returned name.
            Return "OPC_QUALITY_UNCERTAIN"

        ElseIf lngQty >= 128 And lngQty <= 191 Then 'Not used by OPC
            ' This band returns a label rather than a band constant, even though
            ' GetQualityDescription lists Good NonCasc entries for several values in it. A caller
            ' that compares against "OPC_QUALITY_GOOD" will not treat 128 to 191 as good.
            Return "Not used by OPC"

        ElseIf lngQty >= 192 And lngQty <= 255 Then
            ' The top band, 192 to 255, is the only range that this method reports as good.
            Return "OPC_QUALITY_GOOD"

        Else
            ' Negative values and anything above 255 end here. The text differs from the
            ' out-of-range text of GetQualityDescription, so a caller testing for invalid input
            ' must compare against the string of the method it actually called.
            Return "No Quality Code found"

        End If


    End Function

    ''' <summary>
    ''' Returns a detailed text for one exact value. The same four range tests as
    ''' GetQualityDefinition pick the band, then a Select Case inside that band matches the value
    ''' itself. The listed entries come in runs of four that share a substatus name and differ only
    ''' in the suffix of the specification name: no suffix for a multiple of 4, then LL, HL and C
    ''' for remainders 1, 2 and 3. For example, 86 lies in 64 to 127, falls in the run 84 to 87 and
    ''' has remainder 2, so it returns the EU exceeded text ending in HL.
    ''' </summary>
    Public Function GetQualityDescription(ByVal lngQty As Long) As String

        'First check to see if the value is valid
        If lngQty >= 0 And lngQty <= 63 Then
            'OPC_QUALITY_BAD
            Select Case lngQty
                ' Runs of four start at 0, 4, 8 and so on up to 28, giving eight substatus groups
                ' that cover 0 to 31. The group index is the value integer-divided by 4, so 13
                ' gives 13 \ 4 = 3, the fourth group, device failure, and 13 mod 4 = 1 selects its
                ' LL variant.
                Case 0
                    Return "OPCDX_QUALITY_BAD: (Fieldbus Data Quality Specification = BadNonSpecific)"
                Case 1
                    Return "OPCDX_QUALITY_BAD: (Fieldbus Data Quality Specification = BadNonSpecificLL)"
                Case 2
                    Return "OPCDX_QUALITY_BAD: (Fieldbus Data Quality Specification = BadNonSpecificHL)"
                Case 3
                    Return "OPCDX_QUALITY_BAD: (Fieldbus Data Quality Specification = BadNonSpecificC)"
                Case 4
                    ' The text before the colon names the substatus group and repeats for all four
                    ' values of a run, so grouping output by that text merges the plain, LL, HL
                    ' and C variants of one substatus.
                    Return "OPCDX_QUALITY_BAD_CONFIG_ERROR: (Fieldbus Data Quality Specification = BadConfigurationError)"
                Case 5
                    Return "OPCDX_QUALITY_BAD_CONFIG_ERROR: (Fieldbus Data Quality Specification = BadConfigurationErrorLL)"
                Case 6
                    Return "OPCDX_QUALITY_BAD_CONFIG_ERROR: (Fieldbus Data Quality Specification = BadConfigurationErrorHL)"
                Case 7
                    Return "OPCDX_QUALITY_BAD_CONFIG_ERROR: (Fieldbus Data Quality Specification = BadConfigurationErrorC)"
                Case 8
                    Return "OPCDX_QUALITY_BAD_NOT_CONNECTED: (Fieldbus Data Quality Specification = BadNotConnected)"
                Case 9
                    Return "OPCDX_QUALITY_BAD_NOT_CONNECTED: (Fieldbus Data Quality Specification = BadNotConnectedLL)"
                Case 10
                    Return "OPCDX_QUALITY_BAD_NOT_CONNECTED: (Fieldbus Data Quality Specification = BadNotConnectedHL)"
                Case 11
                    Return "OPCDX_QUALITY_BAD_NOT_CONNECTED: (Fieldbus Data Quality Specification = BadNotConnectedC)"
                Case 12
                    Return "OPCDX_QUALITY_BAD_DEVICE_FAILURE: (Fieldbus Data Quality Specification = BadDeviceFailure)"
                Case 13
                    Return "OPCDX_QUALITY_BAD_DEVICE_FAILURE: (Fieldbus Data Quality Specification = BadDeviceFailureLL)"
                Case 14
                    Return "OPCDX_QUALITY_BAD_DEVICE_FAILURE: (Fieldbus Data Quality Specification = BadDeviceFailureHL)"
                Case 15
                    Return "OPCDX_QUALITY_BAD_DEVICE_FAILURE: (Fieldbus Data Quality Specification = BadDeviceFailureC)"
                Case 16
                    Return "OPCDX_QUALITY_BAD_SENSOR_FAILURE: (Fieldbus Data Quality Specification = BadSensorFailure)"
                Case 17
                    Return "OPCDX_QUALITY_BAD_SENSOR_FAILURE: (Fieldbus Data Quality Specification = BadSensorFailureLL)"
                Case 18
                    Return "OPCDX_QUALITY_BAD_SENSOR_FAILURE: (Fieldbus Data Quality Specification = BadSensorFailureHL)"
                Case 19
                    Return "OPCDX_QUALITY_BAD_SENSOR_FAILURE: (Fieldbus Data Quality Specification = BadSensorFailureC)"
                Case 20
                    Return "OPCDX_QUALITY_BAD_LAST_KNOWN_VALUE: (Fieldbus Data Quality Specification = BadLastKnownValue)"
                Case 21
                    Return "OPCDX_QUALITY_BAD_LAST_KNOWN_VALUE: (Fieldbus Data Quality Specification = BadLastKnownValueLL)"
                Case 22
                    Return "OPCDX_QUALITY_BAD_LAST_KNOWN_VALUE: (Fieldbus Data Quality Specification = BadLastKnownValueHL)"
                Case 23
                    Return "OPCDX_QUALITY_BAD_LAST_KNOWN_VALUE: (Fieldbus Data Quality Specification = BadLastKnownValueC)"
                Case 24
                    Return "OPCDX_QUALITY_BAD_COMM_FAILURE: (Fieldbus Data Quality Specification = BadCommFailure)"
                Case 25
                    Return "OPCDX_QUALITY_BAD_COMM_FAILURE: (Fieldbus Data Quality Specification = BadCommFailureLL)"
                Case 26
                    Return "OPCDX_QUALITY_BAD_COMM_FAILURE: (Fieldbus Data Quality Specification = BadCommFailureHL)"
                Case 27
                    Return "OPCDX_QUALITY_BAD_COMM_FAILURE: (Fieldbus Data Quality Specification = BadCommFailureC)"
                Case 28
                    Return "OPCDX_QUALITY_BAD_OUT_OF_SERVICE: (Fieldbus Data Quality Specification = BadOutOfService)"
                Case 29
                    Return "OPCDX_QUALITY_BAD_OUT_OF_SERVICE: (Fieldbus Data Quality Specification = BadOutOfServiceLL)"
                Case 30
                    Return "OPCDX_QUALITY_BAD_OUT_OF_SERVICE: (Fieldbus Data Quality Specification = BadOutOfServiceHL)"
                Case 31
                    Return "OPCDX_QUALITY_BAD_OUT_OF_SERVICE: (Fieldbus Data Quality Specification = BadOutOfServiceC)"

                ' Values 32 to 63 have no case above and reach this default. The same text is the
                ' default in all four bands, so it says only that the exact value is unlisted, not
                ' which band it fell in.
                Case Else ' None of the above
                    Return "No Substatus and no Limit status defined by the Fieldbus Data Quality Specification (section 4.4.1 in the H1 Final Specifications)"

            End Select

        ElseIf lngQty >= 64 And lngQty <= 127 Then
            'OPC_QUALITY_UNCERTAIN
            Select Case lngQty
                ' The uncertain band repeats the run-of-four layout starting from 64. Subtract 64
                ' and integer-divide by 4 to find the run: 99 gives 35 \ 4 = 8, the ninth run,
                ' simulated value, and 35 mod 4 = 3 selects its C variant.
                Case 64
                    Return "OPCDX_QUALITY_UNCERTAIN: (Fieldbus Data Quality Specification = UncertainNonSpecific)"
                Case 65
                    Return "OPCDX_QUALITY_UNCERTAIN: (Fieldbus Data Quality Specification = UncertainNonSpecificLL)"
                Case 66
                    Return "OPCDX_QUALITY_UNCERTAIN: (Fieldbus Data Quality Specification = UncertainNonSpecificHL)"
                Case 67
                    Return "OPCDX_QUALITY_UNCERTAIN: (Fieldbus Data Quality Specification = UncertainNonSpecificC)"
                Case 68
                    Return "OPCDX_QUALITY_UNCERTAIN_LAST_USABLE_VALUE: (Fieldbus Data Quality Specification = UncertainLastUsableValue)"
                Case 69
                    Return "OPCDX_QUALITY_UNCERTAIN_LAST_USABLE_VALUE: (Fieldbus Data Quality Specification = UncertainLastUsableValueLL)"
                Case 70
                    Return "OPCDX_QUALITY_UNCERTAIN_LAST_USABLE_VALUE: (Fieldbus Data Quality Specification = UncertainLastUsableValueHL)"
                Case 71
                    Return "OPCDX_QUALITY_UNCERTAIN_LAST_USABLE_VALUE: (Fieldbus Data Quality Specification = UncertainLastUsableValueC)"
                Case 72
                    ' From this run on, some entries begin with a general sentence instead of a
                    ' constant name, so the text before the colon cannot be read as a constant
                    ' name in every case; code that parses these strings can rely on the name
                    ' after "Specification =" instead.
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSubstituteSet)"
                Case 73
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSubstituteSetLL)"
                Case 74
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSubstituteSetHL)"
                Case 75
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSubstituteSetC)"
                Case 76
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainInitialValue)"
                Case 77
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainInitialValueLL)"
                Case 78
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainInitialValueHL)"
                Case 79
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainInitialValueC)"
                Case 80
                    Return "OPCDX_QUALITY_UNCERTAIN_SENSOR_NOT_ACCURATE: (Fieldbus Data Quality Specification = UncertainSensorNotAccurate)"
                Case 81
                    Return "OPCDX_QUALITY_UNCERTAIN_SENSOR_NOT_ACCURATE: (Fieldbus Data Quality Specification = UncertainSensorNotAccurateLL)"
                Case 82
                    Return "OPCDX_QUALITY_UNCERTAIN_SENSOR_NOT_ACCURATE: (Fieldbus Data Quality Specification = UncertainSensorNotAccurateHL)"
                Case 83
                    Return "OPCDX_QUALITY_UNCERTAIN_SENSOR_NOT_ACCURATE: (Fieldbus Data Quality Specification = UncertainSensorNotAccurateC)"
                Case 84
                    Return "OPCDX_QUALITY_UNCERTAIN_EU_EXCEEDED: (Fieldbus Data Quality Specification = UncertainEngineeringUnitsExceeded)"
                Case 85
                    Return "OPCDX_QUALITY_UNCERTAIN_EU_EXCEEDED: (Fieldbus Data Quality Specification = UncertainEngineeringUnitsExceededLL)"
                Case 86
                    Return "OPCDX_QUALITY_UNCERTAIN_EU_EXCEEDED: (Fieldbus Data Quality Specification = UncertainEngineeringUnitsExceededHL)"
                Case 87
                    Return "OPCDX_QUALITY_UNCERTAIN_EU_EXCEEDED: (Fieldbus Data Quality Specification = UncertainEngineeringUnitsExceededC)"
                Case 88
                    Return "OPCDX_QUALITY_UNCERTAIN_SUB_NORMAL: (Fieldbus Data Quality Specification = UncertainSubNormal)"
                Case 89
                    Return "OPCDX_QUALITY_UNCERTAIN_SUB_NORMAL: (Fieldbus Data Quality Specification = UncertainSubNormalLL)"
                Case 90
                    Return "OPCDX_QUALITY_UNCERTAIN_SUB_NORMAL: (Fieldbus Data Quality Specification = UncertainSubNormalHL)"
                Case 91
                    Return "OPCDX_QUALITY_UNCERTAIN_SUB_NORMAL: (Fieldbus Data Quality Specification = UncertainSubNormalC)"
                Case 92
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainConfigurationError)"
                Case 93
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainConfigurationErrorLL)"
                Case 94
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainConfigurationErrorHL)"
                Case 95
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainConfigurationErrorC)"
                Case 96
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSimulatedValue)"
                Case 97
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSimulatedValueLL)"
                Case 98
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSimulatedValueHL)"
                Case 99
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSimulatedValueC)"
                Case 100
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSensorCalibration)"
                Case 101
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSensorCalibrationLL)"
                Case 102
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSensorCalibrationHL)"
                Case 103
                    Return "The quality of the value is uncertain for reasons indicated by the Substatus: (Fieldbus Data Quality Specification = UncertainSensorCalibrationC)"

                ' Values 104 to 127 reach this default, because the listed runs in this band stop
                ' at 103.
                Case Else ' None of the above
                    Return "No Substatus and no Limit status defined by the Fieldbus Data Quality Specification (section 4.4.1 in the H1 Final Specifications)"

            End Select



        ElseIf lngQty >= 128 And lngQty <= 191 Then
            'Not used by OPC

            Select Case lngQty
                ' The first run in this band is not complete: 129 and 130 have no case, so they
                ' return the default text while 128 and 131 get specific entries. The full runs of
                ' four start again at 132.
                Case 128
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascOk)"

                Case 131
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascOkC)"

                Case 132
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveUpdateEvent)"

                Case 133
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveUpdateEventLL)"

                Case 134
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveUpdateEventHL)"

                Case 135
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveUpdateEventC)"

                Case 136
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveAdvisoryAlarm)"

                Case 137
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveAdvisoryAlarmLL)"

                Case 138
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveAdvisoryAlarmHL)"

                Case 139
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveAdvisoryAlarmC)"

                Case 140
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveCriticalAlarm)"

                Case 141
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveCriticalAlarmLL)"

                Case 142
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveCriticalAlarmHL)"

                Case 143
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascActiveCriticalAlarmC)"

                Case 144
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackUpdateEvent)"

                Case 145
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackUpdateEventLL)"

                Case 146
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackUpdateEventHL)"

                Case 147
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackUpdateEventC)"

                Case 148
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackAdvisoryAlarm)"

                Case 149
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackAdvisoryAlarmLL)"

                Case 150
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackAdvisoryAlarmHL)"

                Case 151
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackAdvisoryAlarmC)"

                Case 152
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackCriticalAlarm)"

                Case 153
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackCriticalAlarmLL)"

                Case 154
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackCriticalAlarmHL)"

                Case 155
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascUnackCriticalAlarmC)"

                ' The listed entries jump from 155 to 160, so 156 to 159 fall to the default; the
                ' runs resume here and end at 167.
                Case 160
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascInitialFailSafe)"

                Case 161
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascInitialFailSafeLL)"

                Case 162
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascInitialFailSafeHL)"

                Case 163
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascInitialFailSafeC)"

                Case 164
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascMaintenanceRequired)"

                Case 165
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascMaintenanceRequiredLL)"

                Case 166
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascMaintenanceRequiredHL)"

                Case 167
                    Return "Not used by OPC: (Fieldbus Data Quality Specification = GoodNonCascMaintenanceRequiredC)"

                ' Besides 129, 130 and 156 to 159, every value from 168 to 191 also reaches this
                ' text.
                Case Else ' None of the above
                    Return "No Substatus and no Limit status defined by the Fieldbus Data Quality Specification (section 4.4.1 in the H1 Final Specifications)"
            End Select

        ElseIf lngQty >= 192 And lngQty <= 255 Then
            'OPC_QUALITY_GOOD
            Select Case lngQty
                ' As in the band below, the first run lists only its ends: 192 and 195 have
                ' entries, while 193 and 194 fall to the default.
                Case 192
                    Return "OPCDX_QUALITY_GOOD: (Fieldbus Data Quality Specification = GoodCascOk)"

                Case 195
                    Return "OPCDX_QUALITY_GOOD: (Fieldbus Data Quality Specification = GoodCascOkC)"

                Case 196
                    ' Runs of four resume at 196 and continue without a break through 207; 208 to
                    ' 211 have no cases.
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitializationAcknowledge)"

                Case 197
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitializationAcknowledgeLL)"

                Case 198
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitializationAcknowledgeHL)"

                Case 199
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitializationAcknowledgeC)"

                Case 200
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitializationRequest)"

                Case 201
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitializationRequestLL)"

                Case 202
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitializationRequestHL)"

                Case 203
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitializationRequestC)"

                Case 204
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascNotInvited)"

                Case 205
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascNotInvitedLL)"

                Case 206
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascNotInvitedHL)"

                Case 207
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascNotInvitedC)"

                ' After the gap at 208 to 211, the runs continue here and at 216, then stop at
                ' 219.
                Case 212
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascDoNotSelect)"

                Case 213
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascDoNotSelectLL)"

                Case 214
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascDoNotSelectHL)"

                Case 215
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascDoNotSelectC)"

                Case 216
                    Return "OPCDX_QUALITY_GOOD_LOCAL_OVERRIDE: (Fieldbus Data Quality Specification = GoodCascLocalOverride)"

                Case 217
                    Return "OPCDX_QUALITY_GOOD_LOCAL_OVERRIDE: (Fieldbus Data Quality Specification = GoodCascLocalOverrideLL)"

                Case 218
                    Return "OPCDX_QUALITY_GOOD_LOCAL_OVERRIDE: (Fieldbus Data Quality Specification = GoodCascLocalOverrideHL)"

                Case 219
                    Return "OPCDX_QUALITY_GOOD_LOCAL_OVERRIDE: (Fieldbus Data Quality Specification = GoodCascLocalOverrideC)"

                ' 220 to 223 are skipped before this final run, and every value from 228 to 255
                ' also has no case.
                Case 224
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitiateFailSafe)"

                Case 225
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitiateFailSafeLL)"

                Case 226
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitiateFailSafeHL)"

                Case 227
                    Return "The Quality of the value is Good: (Fieldbus Data Quality Specification = GoodCascInitiateFailSafeC)"

                ' Any value in 192 to 255 without a case lands here, including 193, 194, 208 to
                ' 211, 220 to 223 and 228 to 255. A value that GetQualityDefinition reports as
                ' good may therefore still get this generic text.
                Case Else ' None of the above
                    Return "No Substatus and no Limit status defined by the Fieldbus Data Quality Specification (section 4.4.1 in the H1 Final Specifications)"

            End Select

        Else
            ' Out-of-range input here follows the final branch of GetQualityDefinition, but with a
            ' different message, so callers must not compare the two results for this case.
            Return "No Quality Description found"

        End If


    End Function

End Class
