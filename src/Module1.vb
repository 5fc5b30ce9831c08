Module Module1
    Public strAcc As String
    Public standardGrav As Double = 9.80665 'this is the standard acceleration due to gravity, 4 sig figs

    Private filePath As String = Environment.GetFolderPath _
                                            (Environment.SpecialFolder.ApplicationData) & "\MivoLin\APLdata.aplx"

    Function getUnitConversion(ByVal UnitName As String) As Double
        Dim dic As Dictionary(Of String, Double) = PressureForm.Units
        getUnitConversion = 0
        Try
            If UnitName = "in water" Then
                UnitName = "in water 4°C"
            ElseIf UnitName = "mm water" Then
                UnitName = "mm water 4°C"
            End If
            getUnitConversion = dic(UnitName)
        Catch ex As Exception
            MsgBox("Unable to Load Units. Please contact Contoso Calibration for assistance.")
        End Try
    End Function

    Function NumStr(ByVal x As Double, ByVal nsp As Integer) As String
        'Round x to nsp significant figures
        Dim xsign As Integer, Expon As Integer, nDec As Integer, nMehr As Integer
        Dim X1 As Integer, Fmt As String
        xsign = Math.Sign(x)
        x = Math.Abs(x)
        If x <> 0 Then
            Expon = (Math.Log(x) / Math.Log(10)) - 0.5
        Else
            Expon = 0
        End If
        nDec = nsp - Expon - 1
        If Math.Abs(Expon) > 6 Then
            Fmt = "0." & StrDup(nsp - 1, "0") & " E+00"
        Else
            nMehr = Math.Sign(nDec)
            If nMehr < 0 Then
                nMehr = 0
            Else
                X1 = nDec
            End If
            Fmt = "0" & StrDup(nMehr, ".") & StrDup(X1, "0")
        End If
        x = (10 ^ (-nDec)) * Int((x * 10 ^ nDec) + 0.5)
        NumStr = Format(xsign * x, Fmt)
    End Function

    Sub RecalcPoint(ByVal ThisPoint As TestPoint, ByVal intFindStack As Integer)
        'this sub is called whenever something about the point has changed, such as a target, weightset change,
        'unit type change, etc. and also during a save file opening, so that the information can be parsed again.
        Dim Band As Integer
        Dim n As Integer = 0
        Dim LHead As Double
        ThisPoint.RefUnc = 0
        ThisPoint.EnvUnc = 0

        ThisPoint.Alarm1 = ""
        'when the point is recalculated, remove alarms to start from blank.
        ThisPoint.Alarm2 = ""

        Dim isPressureInverted As Boolean = False ' default to false
        If Not (ThisPoint.PressRef.isDigital) Then
            ' reset "Inverted Pressure" message to hidden
            With PressureForm
                .lblInverted.Visible = False
                'check for a significant negative target, and whether that non-significant entry is in a zero entry
                If ThisPoint.PressRef.getCurrentRange().CanDoVacuum Then 'if so, if its allowed
                    If ThisPoint.Target < 0 And Not (.TargetContrlPnl.SelectedTab.Equals(.WeightStackPnl)) Then
                        isPressureInverted = True
                        ThisPoint.Target = -1 * ThisPoint.Target ' reverse the negative so we are working with a positive value until the end
                        .lblInverted.Visible = True
                    End If
                End If
            End With

            'when trying to set a zero target, it was trying to find the weight combination no matter what.
            'so if the target was set to zero, just unload the weights and move on to the next point.
            If intFindStack = 1 And (ThisPoint.Target = 0) Then
                ThisPoint.Pressure = 0
                For n = 0 To UBound(ThisPoint.PressRef.getCurrentWeightSet.Weights)
                    ThisPoint.PressRef.getCurrentWeightSet.Weights(n).Loaded = False
                Next
                ThisPoint.currentWS.Code = ""
                ThisPoint.Head = 0
                ThisPoint.TrimMass = 0
                Exit Sub
            End If
            ' if picking mass stack
            Select Case intFindStack
                Case 1
                    'this case is run whenever you have changed a target but maybe not other things.

                    'reset all weights to unloaded
                    For n = 0 To UBound(ThisPoint.currentWS.Weights)
                        ThisPoint.currentWS.Weights(n).Loaded = False
                    Next

                    If ThisPoint.Target <> 0 Then
                        'find the weight combination that applies at the target

                        'Does the pressure value lie outside the min\max pressure of the weightset
                        If ThisPoint.Target * ThisPoint.UnitFactor / getUnitConversion(ThisPoint.currentWS.units) <
                            (ThisPoint.currentWS.minP * ThisPoint.currentRange.NomPFactor * 0.9) Then
                            ThisPoint.Alarm1 = "Target is below range for this piston/weight set"
                        End If
                        If ThisPoint.Target * ThisPoint.UnitFactor / getUnitConversion(ThisPoint.currentWS.units) >
                            (ThisPoint.currentWS.maxP * ThisPoint.currentRange.NomPFactor * 1.05) Then
                            ThisPoint.Alarm1 = "Target is above range for this piston/weight set"
                        End If

                        ThisPoint.currentRange.FluidDensity = _
                            Density(PressureForm.cboFluid.Text, (ThisPoint.Target * ThisPoint.UnitFactor))
                        If ThisPoint.PressRef.getCurrentRange.FluidDensity > 10 Then
                            LHead = (Val(ThisPoint.Head) * ThisPoint.Gravity _
                                    * (Val(ThisPoint.currentRange.FluidDensity) - 1.2)) / 1000000
                        Else
                            LHead = (Val(ThisPoint.Target) * ThisPoint.UnitFactor * ThisPoint.Head * 0.0000001118)
                        End If
                        Dim UpperPressure, LowerPressure As Double
                        Dim UpperLimitForce, LowerLimitForce As Double
                        Dim UpperLimitMass, LowerLimitMass As Double
                        Dim sum As Double 'sum for total masses
                        Dim sumTarr As Double 'sum for total trim mass
                        Dim sumCheck, sumTrimCheck As Double

                        'count up from 0 until we find the range where the sum of mass > UpperLimitForce
                        UpperPressure = ((ThisPoint.Target + ThisPoint.Tolerance) * ThisPoint.UnitFactor) - LHead
                        UpperLimitForce = (ThisPoint.currentRange.Area * (1 + (ThisPoint.currentRange.Dist * UpperPressure)) _
                                           * (1 + ThisPoint.currentRange.TempC * (ThisPoint.Temperature - 20.0))) _
                                          / ThisPoint.Gravity / 0.99985
                        UpperLimitMass = UpperPressure * UpperLimitForce

                        LowerPressure = ((ThisPoint.Target - ThisPoint.Tolerance) * ThisPoint.UnitFactor) - LHead
                        LowerLimitForce = (ThisPoint.currentRange.Area * (1 + (ThisPoint.currentRange.Dist * LowerPressure)) _
                                           * (1 + (ThisPoint.currentRange.TempC * (ThisPoint.Temperature - 20.0)))) _
                                          / ThisPoint.Gravity / 0.99985
                        LowerLimitMass = LowerPressure * LowerLimitForce

                        Band = 0

                        'before we start, sum equals the mass of the weight tarr
                        sum = ThisPoint.currentRange.Mass + ThisPoint.currentRange.Mtarr
                        Dim found As Boolean = False
                        'quick check - if sum is already in band, we're done.
                        If (sum < UpperLimitMass And sum > LowerLimitMass) Then
                            found = True
                        Else
                            Do While Band <= UBound(ThisPoint.PressRef.getCurrentWeightSet.Weights)
                                'add the next weight to sum
                                sum += ThisPoint.currentWS.Weights(Band).Mass
                                ThisPoint.currentWS.Weights(Band).Loaded = True

                                'If Sum lies between the Uplimit and LowerLimit then all done
                                sumCheck = sum
                                If sumCheck >= LowerLimitMass AndAlso sumCheck <= UpperLimitMass _
                                    Then 'at this stage we already have the values we need
                                    found = True
                                    Exit Do
                                End If
                                'if the sum is greater than the upper limit, remove the weight - we can't use it
                                If sumCheck > UpperLimitMass Then
                                    sum -= ThisPoint.currentWS.Weights(Band).Mass
                                    ThisPoint.currentWS.Weights(Band).Loaded = False
                                End If
                                Band += 1
                            Loop
                        End If

                        Dim f As Integer = 1
                        Dim endf As Integer = 20
                        Dim t_array() As Double = {200, 200, 100, 50, 20, 20, 10, 5, 2, 2, 1, 0.5, 0.2, 0.2, 0.1, 0.05, 0.02, 0.02, 0.01, 0.005, 0.002, 0.002, 0.001} 'trim masses for testing added combinations

                        ' if the search for combination failed, but it's allowed to manual trim mass, we need some trim mass to get it in the zone.
                        ' if manual trim not allowed, give an error message
                        If Not found Then
                            If Not (ThisPoint.haveTrimMass) Then
                                ThisPoint.Alarm2 = "No weight combination for this target/tolerance."
                                ThisPoint.Pressure = 0
                                ThisPoint.currentWS.Code = ""
                                ThisPoint.TrimMass = 0
                                If isPressureInverted Then ThisPoint.Target = -1 * ThisPoint.Target
                                Exit Sub
                            Else
                                For Band = f To endf - 1
                                    sum += t_array(Band)
                                    sumTarr += t_array(Band)
                                    sumTrimCheck = sum
                                    If sumTrimCheck >= LowerLimitMass AndAlso sumTrimCheck <= UpperLimitMass _
                                        Then 'at this stage we already have the values we need
                                        found = True
                                        Exit For
                                    End If
                                    If sumTrimCheck > UpperLimitMass Then
                                        sum -= t_array(Band)
                                        sumTarr -= t_array(Band)
                                    End If
                                Next Band
                            End If
                        End If


                        If Not found Then
                            ThisPoint.Alarm2 = "No weight combination for this target/tolerance."
                            ThisPoint.Pressure = 0
                            ThisPoint.currentWS.Code = ""
                            ThisPoint.TrimMass = 0
                            If isPressureInverted Then ThisPoint.Target = -1 * ThisPoint.Target
                            Exit Sub
                        End If

                        ThisPoint.TrimMass = Format(sumTarr, "#0.###")
                        If sumTarr < 0.001 Then ThisPoint.TrimMass = 0

                    End If
                Case 0
                    ThisPoint.currentWS.Decode() ' something's changed in code - either a range switch or a manual input to the textbox.
                Case 2
                    ' if we have trim mass, do pressure calc below. This case shortcircuits the error checks and proceeds with pressure recalculation
            End Select

            'if the search for a combination succeeds find and return the pressure

            ThisPoint.currentWS.Recode()
            'called after mass manip of some sort or incode - this doesn't necessarily effect the code - just a way of making sure it has the correct structure
            'to prevent string handling exceptions in pressure calcs 
            Dim TotalForce As Double = _
                (((ThisPoint.currentWS.SelectionMass() + ThisPoint.currentRange.Mass + ThisPoint.TrimMass) _
                  * ThisPoint.Gravity * 0.99985) _
                 + (ThisPoint.currentRange.Mtarr * ThisPoint.Gravity))

            Dim UpPress As Double
            UpPress = TotalForce / (ThisPoint.currentRange.Area * _
                                    (1 + (ThisPoint.currentRange.TempC * (ThisPoint.Temperature - 20.0))))
            UpPress /= 1 + (ThisPoint.currentRange.Dist * UpPress)

            UpPress = TotalForce / (ThisPoint.currentRange.Area * (1 + (ThisPoint.currentRange.Dist * UpPress)) *
                                    (1 + ThisPoint.currentRange.TempC * (ThisPoint.Temperature - 20.0)))
            UpPress = TotalForce / (ThisPoint.currentRange.Area * (1 + (ThisPoint.currentRange.Dist * UpPress)) *
                                    (1 + ThisPoint.currentRange.TempC * (ThisPoint.Temperature - 20.0)))

            ThisPoint.currentRange.FluidDensity = _
                Density(PressureForm.cboFluid.Text, UpPress)
            If ThisPoint.currentRange.FluidDensity > 10 Then 'if small, assume its air.
                LHead = (ThisPoint.Head * ThisPoint.Gravity * (ThisPoint.currentRange.FluidDensity - 1.2)) / 1000000
            ElseIf ThisPoint.currentRange.FluidDensity < 1.2 Then 'assume vacuum
                LHead = (0.01149 * UpPress * ThisPoint.Head * ThisPoint.Gravity) / 1000000
            Else 'likely water or oil
                LHead = (0.01188 * UpPress * ThisPoint.Head * ThisPoint.Gravity) / 1000000
            End If
            Dim HeadlessPress As Double = UpPress + LHead
            ThisPoint.Pressure = HeadlessPress / ThisPoint.UnitFactor

            If isPressureInverted Then
                ThisPoint.Pressure = -1 * ThisPoint.Pressure
                ThisPoint.Target = -1 * ThisPoint.Target ' invert the target AFTER the pressure has been calculated
            End If

            'uncertainty calculations

            'below, assume that in water head correction is negligable. 0.016Mpa/1000mm=10e^-6
            ' .16Kpa/1000mm = 1.6e^-4
            Dim u_grav As Double = ThisPoint.GravityUnc / 1.73 * HeadlessPress / ThisPoint.Gravity
            'gravitational contribution

            Dim u_temp As Double = ThisPoint.TempUnc / 1.73 * ThisPoint.currentRange.TempC * HeadlessPress
            'other term of the piston area from temperature expansion

            Dim u_head As Double
            Dim u_heaterr As Double

            If ThisPoint.currentRange.FluidDensity > 10 Then 'if small, assume its air.
                u_head = ThisPoint.HeadUnc / 1.73 * (ThisPoint.currentRange.FluidDensity - 1.2) * ThisPoint.Gravity / _
                         1000000

                u_heaterr = (0.01 * ThisPoint.currentRange.FluidDensity / 1.73 * ThisPoint.Gravity * 200 * 0.000001)
            Else 'assume it's vacuum
                u_head = ThisPoint.HeadUnc / 1.73 * 0.0000001118
                u_heaterr = 0
            End If
            Dim u_dist As Double = 0.03468208092485549 * HeadlessPress / 8000 'distortion uncertainty

            Dim u_tapr As Double = 4.6242774566473994E-06 * HeadlessPress
            Dim deltaT As Double = ThisPoint.Temperature - 20
            If Math.Abs(deltaT) < 1 Then deltaT = 1
            Dim u_TC As Double = 0.0000012 * HeadlessPress * deltaT
            ' temperature coefficient from the TEMPERATURE coeff for the cylinder (the distortion correspondng to temperature difference from cal temp to oeprating temp)
            Dim u_temp_extra As Double = 2.4277456647398842E-06 * HeadlessPress 'other term of the piston area temperature correction

            'calibration data uncertaities
            Dim uCylinder_area, uDistortion, uTareMass, uWeightMass As Double
            If ThisPoint.currentRange.UncEnv.specList.Count = 0 Then

                Dim uArea As Double = ThisPoint.currentRange.AreaUnc / 2 * HeadlessPress / ThisPoint.currentRange.Area
                'area contribution from reference to 20 degrees
                uDistortion = ThisPoint.currentRange.DistUnc / 2 * HeadlessPress ^ 2 'distortion standard uncertainity
                uTareMass = ThisPoint.currentRange.MtarrUnc / 2 * ThisPoint.Gravity / ThisPoint.currentRange.Area
                uWeightMass = ThisPoint.currentWS.SelectionMassUncertainty / 2 * ThisPoint.Gravity / _
                                                                         ThisPoint.currentRange.Area
                uCylinder_area = Math.Sqrt(uArea ^ 2 + uDistortion ^ 2 + uTareMass ^ 2 + uWeightMass ^ 2)
                ' we know that envuncertainty is included in the cal data. if we have an envspec list, that means we're going to want
                ' to subtract the envuncertainty to avoid a double count. Otherwise, it won't be calculated anywhere else.
            Else
                Dim calRefUncertainty As Double? = ThisPoint.currentRange.getEnvUnc(HeadlessPress) / 2
                If calRefUncertainty Is Nothing And Not (HeadlessPress = 0) Then
                    ThisPoint.Alarm1 = "Target is outside certified range for this piston"
                    ThisPoint.Uncertainty = 0
                    Exit Sub
                ElseIf ThisPoint.Pressure = 0 Then
                    uCylinder_area = 0
                Else
                    uCylinder_area = calRefUncertainty
                End If
            End If

            Dim deltaP As Double = ((ThisPoint.currentRange.DriftAllowance / 100) / 2) * HeadlessPress

            ThisPoint.Uncertainty = 2 * (Math.Sqrt((uCylinder_area ^ 2) + _
                                             u_grav ^ 2 + _
                                             u_temp ^ 2 + _
                                             u_head ^ 2 + _
                                             u_heaterr ^ 2 + _
                                             u_dist ^ 2 + _
                                             u_tapr ^ 2 + _
                                             u_TC ^ 2 + _
                                             u_temp_extra ^ 2 + _
                                             deltaP ^ 2)) / ThisPoint.UnitFactor

            ThisPoint.RefUnc = 2 * (Math.Sqrt((uCylinder_area ^ 2) + _
                                        u_heaterr ^ 2 + _
                                        u_dist ^ 2 + _
                                        u_tapr ^ 2 + _
                                        u_TC ^ 2 + _
                                        u_temp_extra ^ 2 + _
                                        deltaP ^ 2)) / ThisPoint.UnitFactor

            ThisPoint.EnvUnc = 2 * (Math.Sqrt((u_grav ^ 2) + _
                                        u_temp ^ 2 + _
                                        u_head ^ 2)) / ThisPoint.UnitFactor
        Else
            'digital pressure reference
            Dim isRisingPress As Boolean = ThisPoint.isRising
            Dim targetPress As Double = ThisPoint.Target
            Dim unitFact As Double = ThisPoint.UnitFactor
            Dim digUnitFact As Double = ThisPoint.digUnitFactor
            Dim nativeFact As Double = getUnitConversion(ThisPoint.currentRange.nativeUnit)
            Dim u_headDig As Double
            Dim u_tempDig As Double = Math.Max(Math.Abs(ThisPoint.currentRange.calTemp - (ThisPoint.Temperature + ThisPoint.TempUnc)), _
                                               Math.Abs(ThisPoint.currentRange.calTemp - (ThisPoint.Temperature - ThisPoint.TempUnc))) _
                                      * ThisPoint.currentRange.TempC / 2
            ThisPoint.currentRange.FluidDensity = Density(PressureForm.cboFluid.Text, targetPress * unitFact)
            If ThisPoint.currentRange.FluidDensity > 10 Then
                LHead = ThisPoint.Head * standardGrav * (ThisPoint.currentRange.FluidDensity - 1.2) / 1000000
                u_headDig = ThisPoint.HeadUnc / 1.73 * (ThisPoint.currentRange.FluidDensity - 1.2) * ThisPoint.Gravity / 1000000
            Else
                LHead = targetPress * unitFact * ThisPoint.Head * 0.000000115
                u_headDig = ThisPoint.HeadUnc / 1.73 * 0.0000001118
            End If
            Dim readingNative, corrNative As Double
            If intFindStack = 1 Then
                readingNative = (targetPress * unitFact - LHead) / nativeFact
                corrNative = ThisPoint.currentRange.getCorrection(readingNative, isRisingPress)
                If readingNative - corrNative > ThisPoint.currentRange.maxP Then
                    ThisPoint.Alarm1 = "Target is above the maximum pressure of the selected reference"
                    Exit Sub
                End If
                If readingNative - corrNative < ThisPoint.currentRange.minP Then
                    ThisPoint.Alarm1 = "Target is below the minimum pressure of the selected reference"
                    Exit Sub
                End If
                ThisPoint.DigDisplay = (readingNative - corrNative) * nativeFact / digUnitFact
                ThisPoint.Pressure = targetPress
            Else
                readingNative = targetPress * unitFact / nativeFact
                corrNative = ThisPoint.currentRange.getCorrection(readingNative, isRisingPress)
                If readingNative > ThisPoint.currentRange.maxP Then
                    ThisPoint.Alarm1 = "Target is above the maximum pressure of the selected reference"
                    Exit Sub
                End If
                If readingNative < ThisPoint.currentRange.minP Then
                    ThisPoint.Alarm1 = "Target is below the minimum pressure of the selected reference"
                    Exit Sub
                End If
                ThisPoint.DigDisplay = readingNative * nativeFact / digUnitFact
                ThisPoint.Pressure = targetPress + corrNative * nativeFact / unitFact + LHead / unitFact
            End If
            ThisPoint.RefUnc = Math.Sqrt(ThisPoint.currentRange.getRefUncertainty(readingNative, ThisPoint.isRising) ^ 2 + _
                                         ThisPoint.currentRange.getRefDrift(readingNative, ThisPoint.isRising) ^ 2) * nativeFact / unitFact
            ThisPoint.EnvUnc = 2 * Math.Sqrt(u_headDig ^ 2 + (u_tempDig * nativeFact) ^ 2) / unitFact
            ThisPoint.Uncertainty = Math.Sqrt(ThisPoint.RefUnc ^ 2 + ThisPoint.EnvUnc ^ 2)
        End If
    End Sub


    Function checkIfXMLexists(ByVal filepath As String) As Boolean
        Dim doc As System.Xml.Linq.XDocument
        checkIfXMLexists = True
        Try
            doc = System.Xml.Linq.XDocument.Load(filepath)

        Catch ex As Exception
            checkIfXMLexists = False
        End Try

    End Function

    Function VersionNumber() As String

        Dim oAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
        Dim oAssemblyName As System.Reflection.AssemblyName = oAssembly.GetName
        Dim oVersion As Version = oAssemblyName.Version
        VersionNumber = _
        oVersion.Major.ToString & "." & _
        oVersion.Minor.ToString & "." & _
        oVersion.Build.ToString & "." & _
        oVersion.Revision.ToString

    End Function

    Function Density(ByVal FluidName As String, ByVal PressurekPa As Double) As Double
        'return the density in kg/m3.

        Select Case FluidName.ToUpper
            Case "MINERAL OIL"

                Density = 848
            Case "SEBACATE"

                Density = 912.67 + 0.0007521 * PressurekPa - 0.0000000016448 * PressurekPa ^ 2 + _
                          0.00000000000000146525 * PressurekPa ^ 3

            Case "WATER"
                Density = 998.2031
            Case "NITROGEN"
                Density = 1.17
            Case "AMBIENT AIR"
                Density = 1.2
            Case Else
                MsgBox("unknown fluid!")
        End Select

    End Function

    Function PistonsGood(ByVal PistonXMLtoHash As XElement) As Boolean
        'create a string from the piston attributes that should be hashed, and check if that hash is correct
        Dim strPiston As String
        With PistonXMLtoHash
            strPiston = .Descendants("me").Value & .Descendants("A0").Value & .Descendants("dist").Value
        End With

        If MakeDesHash(strPiston, "CHANGEME") = PistonXMLtoHash.Descendants("HashCode").Value Then
            Return True
        Else
            Return False
        End If
    End Function

    Function MakeDesHash(ByVal dataToEncrypt As String, ByVal sKey As String) As String

        Dim des As New Security.Cryptography.DESCryptoServiceProvider

        ' Convert string data to a byte array
        Dim byteInput() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes(dataToEncrypt)

        Dim ms As IO.Stream ' Output stream
        ms = New IO.MemoryStream

        des.Key = System.Text.UTF8Encoding.UTF8.GetBytes(sKey)   ' Get key
        des.IV = System.Text.UTF8Encoding.UTF8.GetBytes(sKey)    ' Get initialization vector

        ' Initialize encryption object
        Dim encryptStream As Security.Cryptography.ICryptoTransform = des.CreateEncryptor()

        ' Initialize stream writer for output
        Dim cs As Security.Cryptography.CryptoStream = New Security.Cryptography.CryptoStream(ms, _
             encryptStream, Security.Cryptography.CryptoStreamMode.Write)

        ' Write data to encryption object
        cs.Write(byteInput, 0, byteInput.Length)
        cs.FlushFinalBlock()

        Dim encryptedBytes(0 To ms.Length) As Byte ' create empty result set
        ms.Position = 0      ' move stream to start
        ms.Read(encryptedBytes, 0, encryptedBytes.Length) ' copy memory to array
        Dim strHex As String = ""
        For Each b As Byte In encryptedBytes
            strHex += Hex(b).ToString    ' Make something readable
        Next
        cs.Close()
        Return strHex
    End Function 'EncryptData

    Function validateHash(ByVal dataToCheck As String, ByVal sKey As String, ByVal hashString As String) As Boolean
        Dim des As New Security.Cryptography.DESCryptoServiceProvider

        ' Convert string data to a byte array
        Dim byteInput() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes(dataToCheck)

        Dim ms As IO.Stream ' Output stream
        ms = New IO.MemoryStream

        des.Key = System.Text.UTF8Encoding.UTF8.GetBytes(sKey)   ' Get key
        des.IV = System.Text.UTF8Encoding.UTF8.GetBytes(sKey)    ' Get initialization vector

        ' Initialize encryption object
        Dim encryptStream As Security.Cryptography.ICryptoTransform = des.CreateEncryptor()

        ' Initialize stream writer for output
        Dim cs As Security.Cryptography.CryptoStream = New Security.Cryptography.CryptoStream(ms, _
             encryptStream, Security.Cryptography.CryptoStreamMode.Write)

        ' Write data to encryption object
        cs.Write(byteInput, 0, byteInput.Length)
        cs.FlushFinalBlock()

        Dim encryptedBytes(0 To ms.Length) As Byte ' create empty result set
        ms.Position = 0      ' move stream to start
        ms.Read(encryptedBytes, 0, encryptedBytes.Length) ' copy memory to array
        Dim strHex As String = ""
        For Each b As Byte In encryptedBytes
            strHex += Hex(b).ToString    ' Make something readable
        Next

        If strHex = hashString Then
            'hash matches
            validateHash = True

        Else
            validateHash = False
        End If
        cs.Close()

    End Function 'EncryptData

    <Serializable()> _
    Public Class WeightSet
        Public SetName As String 'NMIFlag: first three strings are the "key" for the hash table
        Public SerialNumber As String
        Public units As String
        Public Code As String
        Public maxP As Double
        Public minP As Double
        Public designG As Double
        Public Weights() As Weight
        Public hasAdaptor As Boolean
        Function SelectionMass() As Double
            'return mass in kgs of selected value
            'if you decide to change how the "Loaded" variable works, then this function will need to be edited,
            'which is the point of having selection mass across multiple places.
            SelectionMass = 0
            For n = 0 To UBound(Weights)
                If Weights(n).Loaded Then
                    SelectionMass += Weights(n).Mass
                End If
            Next
        End Function
        Function SelectionMassUncertainty() As Double
            'return mass uncertainty in kgs of selected value
            'if you decide to change how the "Loaded" variable works, then this function will need to be edited,
            'which is the point of having selection mass across multiple places.
            SelectionMassUncertainty = 0
            For n = 0 To UBound(Weights)
                If Weights(n).Loaded Then
                    SelectionMassUncertainty += Weights(n).MassUnc
                End If
            Next
        End Function
        Overrides Function ToString() As String
            ' things might not have serial numbers
            If Not (SerialNumber = "") Then
                Return SetName & " S/N:" & SerialNumber
            Else
                Return SetName
            End If
        End Function

        Sub Recode()
            'recreates a code based on the if an individual weight of a weightset is loaded and its ID.
            Dim strLoadedIDs(UBound(Weights)) As String
            Dim Rec As Integer
            Dim i As Integer = 0, j As Integer = 0
            Dim tstr As String, ostr As String
            Dim consecutive As Boolean = False
            Dim isNumber As Boolean = False
            Dim strSeparator As String = ""
            Code = ""
            i = 0
            j = 0

            For Rec = 0 To UBound(Weights)
                If Weights(Rec).Loaded Then
                    strLoadedIDs(i) = Weights(Rec).ID
                    i += 1
                End If
            Next

            If i > 0 Then

                Code = strLoadedIDs(0)
                'the original behaviour of the code is to not separate weights with "," if they are letters,
                'so check if the code is a letter or number.

                ostr = Code
                Rec = 1
                If IsNumeric(Code) Then
                    isNumber = True
                    strSeparator = ","
                End If

                If i > 1 Then

                    Do
                        tstr = strLoadedIDs(Rec)
                        consecutive = False

                        If isNumber Then
                            If Val(tstr) - Val(ostr) = 1 Then consecutive = True
                        Else
                            If Asc(tstr) - Asc(ostr) = 1 Then consecutive = True
                        End If

                        If Rec = i - 1 Then 'last item
                            If j = 0 Then
                                Code &= strSeparator & tstr
                            End If

                            If consecutive Then
                                If j = 1 Then Code &= strSeparator & ostr & strSeparator & tstr
                                If j > 1 Then Code &= "-" & tstr
                            Else
                                If j = 1 Then Code &= strSeparator & ostr & strSeparator & tstr
                                If j > 1 Then Code &= "-" & ostr & strSeparator & tstr
                            End If
                        Else
                            If consecutive Then
                                j += 1
                            Else
                                If j = 0 Then 'signals to add the new number
                                    Code &= strSeparator & tstr
                                End If

                                If j = 1 Then 'missing link, just add comma and back number
                                    Code &= strSeparator & ostr & strSeparator & tstr
                                End If

                                If j = 2 Then 'missing link, just add comma and back number
                                    Code &= strSeparator & strLoadedIDs(Rec - 2) & strSeparator & ostr & strSeparator &
                                            tstr
                                End If

                                If j > 2 Then
                                    Code &= "-" & ostr & strSeparator & tstr
                                End If
                                j = 0
                            End If
                        End If
                        Rec += 1
                        ostr = tstr
                    Loop While Rec < i
                End If
            End If
        End Sub

        Sub Decode()
            'populates the  Loaded booleans of each weight of a weight set based on if that weight is in the code string.
            Dim i As Integer
            Dim Rec As Integer
            Dim n As Integer = 0
            Dim CodePart As Integer = 0 'keeps track of whether we are incoming or outgoing ie 20-20-20
            Dim EndCodePart As Integer = 0
            Dim Part As String
            Dim CodeStr As String
            Dim newstr As String
            Dim characterstr As String

            'set all the weights' loaded property to false before you go on decoding them.
            For Rec = 0 To UBound(Weights)
                Weights(Rec).Loaded = False
            Next
            Code = Code

            characterstr = "-,"

            For n = 0 To UBound(Weights)
                characterstr = characterstr & Weights(n).ID
            Next

            If InStr(characterstr, "a") = 0 Then Code = Code.ToUpper 'change the code to capitals if weightset does not include "a",
            'not lowercase 

            If Left(Code, 1) = "-" Then 'remove leading hyphen if it exists
                Code = Right(Code, Len(Code) - 1)
            End If

            newstr = "" 'copy code into newstr ensuring only valid characters are included
            For i = 1 To Len(Code)
                Part = Mid(Code, i, 1)
                If InStr(characterstr, Part) > 0 Then
                    newstr = newstr & Part 'copy only valid characters in to newstr
                End If
            Next
            Code = newstr 'put newstr into code
            Part = Mid(Code, 1, 1)

            If IsNumeric(Part) Then
                For i = 1 To Len(Code)
                    Part = Mid(Code, i, 1)
                    If Part = "," Then
                        i = i + 1
                        Part = Mid(Code, i, 1)
                    End If
                    If Part = "-" Then 'part may be equal to comma -
                        If i = Len(Code) Then Exit Sub 'bail out this proc and dont change  weights
                        If CodePart <> 0 Then
                            i = i + 1
                            Part = Mid(Code, i, 1)
                            If Part = "," Then
                                i = i + 1
                                Part &= Mid(Code, i, 1)
                            End If 'two characters look ahead
                            If Len(Code) > i Then 'look ahead to see if part is lenght 2
                                If IsNumeric(Mid(Code, i + 1, 1)) Then
                                    'get two digits
                                    Part = Mid(Code, i, 2)
                                    i = i + 1
                                End If
                            End If
                            EndCodePart = CInt(Part)
                            'load all weights between CodePart and EndCodePart
                            If CodePart < EndCodePart Then
                                For n = CodePart + 1 To EndCodePart
                                    For Rec = 0 To UBound(Weights)
                                        If n = CInt(Weights(Rec).ID) Then
                                            'load weight
                                            Weights(Rec).Loaded = True
                                            Exit For
                                        End If
                                    Next
                                Next
                            End If
                            CodePart = 0
                        End If
                    Else
                        If Len(Code) > i Then 'look ahead to see if part is lenght 2
                            If IsNumeric(Mid(Code, i + 1, 1)) Then
                                'get two digits
                                Part = Mid(Code, i, 2)
                                i = i + 1
                            End If
                        End If

                        EndCodePart = CInt(Part)

                        For Rec = 0 To UBound(Weights)
                            If Part = Weights(Rec).ID Then
                                'load weight
                                Weights(Rec).Loaded = True
                                Exit For
                            End If
                        Next
                        CodePart = EndCodePart
                    End If
                Next 'character
            Else 'is string
                If Len(Code) > 0 Then
                    For i = 1 To Len(Code)
                        Part = Mid(Code, i, 1)

                        If Part = "-" Then
                            If i = Len(Code) Then
                                ' just exit
                                Exit For
                            End If
                            If Mid(Code, i + 1, 1) <> "-" Then
                                Rec = 1
                                If Asc(Mid(Code, i + 1, 1)) > Asc(Mid(Code, i - 1, 1)) Then
                                    Do
                                        CodeStr = Chr(Asc(Mid(Code, i - 1, 1)) + Rec)
                                        If CodeStr = Mid(Code, i + 1, 1) Then
                                            Exit Do
                                        End If
                                        If InStr(characterstr, CodeStr) > 0 Then
                                            For Band = 0 To UBound(Weights)
                                                If CodeStr = Weights(Band).ID Then

                                                    'add code range
                                                    Weights(Band).Loaded = True
                                                    Exit For
                                                End If
                                            Next Band
                                        End If
                                        Rec += 1
                                    Loop
                                End If
                            End If
                        Else
                            For Rec = 0 To UBound(Weights)
                                If Part = Weights(Rec).ID Then
                                    'Find and reference weight
                                    'add code
                                    Weights(Rec).Loaded = True
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                End If
            End If
        End Sub
    End Class

    <Serializable()> _
    Public Class Weight
        Public ID As String
        ' strID is just the same as ID, the reason they are different is that ID is how we internally recognise a mass piece, while strID is the original
        'string that is used for human readability, both are strings but internally ID is only ever integers.
        'for letter weight combinations, this string must contain a dash at the beginning and end of the combination. Eg -a-c-
        'for number weight combinations, this string must contain a comma at the beginning and end of the combination. Eg ,20,30,
        'include commas in the strID if they should be separated in standard weight stacking. Eg -z-aa-ab-,-50.-40-
        Public strID As String
        Public NomP As Double
        Public Mass As Double
        Public MassUnc As Double
        Public Density As Integer
        Public Loaded As Boolean
    End Class

    'Individual reference "Range". Could be gauge at this point and with Chnage, multiple ranges or a single pressure calibrator with mutiple ranges.
    'private properties of range objects are parent pointers. The range is just storage for underling information about the piston range
    'the parent is the Pressure Reference Object for the entire instance
    <Serializable()> _
    Public Class Range
        Private isDigital As Boolean
        Public Area As Double ' digital
        Public Mass As Double
        Public Mtarr As Double
        Public NomPFactor As Double
        Public FluidDensity As Double
        Public Dist As Double 'digital
        Public desgrav As Double
        Public AreaUnc As Double 'digital
        Public DistUnc As Double
        Public MtarrUnc As Double
        Public MassUnc As Double
        Public DriftAllowance As Double
        Public CanDoVacuum As Boolean
        Public UncEnv As UncEnvSpec
        Public ModelRange As String
        Public SerialNumber As String
        Public strNomP As String
        Public ReferenceLevel As String
        Public TempC As Double
        Public Parent As PressureReference = Nothing
        Public Resolution As Double 'digital
        Public calTemp As Double 'digital
        Public nativeUnit As String 'digital
        Public risingCal As calTable 'digital
        Public fallingCal As calTable 'digital
        Public minP As Double 'digital
        Public maxP As Double 'digital
        Public convFactor As Double

        'CONSTRUCTOR
        Sub New(ByRef RangeName As String, ByRef SN As String, ByRef Gravity As Double,
                ByRef PistMass As Double, ByRef PistMassUnc As Double, ByRef RefLevel As String,
                ByRef Distortion As Double, ByRef DistortUnc As Double, ByRef A0 As Double,
                ByRef A0Unc As Double, ByRef TempCoef As Double, ByRef PFactor As Double, ByRef TareMass As Double,
                ByRef TareMassUnc As Double)
            ' regular constructor
            isDigital = False
            ModelRange = RangeName
            SerialNumber = SN
            desgrav = Gravity
            Mass = PistMass
            MassUnc = PistMassUnc
            ReferenceLevel = RefLevel
            Dist = Distortion
            DistUnc = DistortUnc
            Area = A0
            AreaUnc = A0Unc
            TempC = TempCoef
            NomPFactor = PFactor
            Mtarr = TareMass
            MtarrUnc = TareMassUnc

            ' digital fields below
            Resolution = Nothing
            nativeUnit = Nothing
            risingCal = Nothing
            fallingCal = Nothing
            minP = Nothing
            maxP = Nothing
            calTemp = 20
        End Sub

        Sub New(ByRef RangeName As String, ByRef SN As String, ByRef RefLevel As String, _
                ByRef minPress As Double, ByRef maxPress As Double, ByRef conversionFact As Double, _
                ByRef calUnits As String, ByRef maxResolution As Double, ByRef tempUncCoef As Double, _
                ByRef calTemperature As Double, _
                Optional ByRef risingPressCal As calTable = Nothing, Optional ByVal fallingPressCal As calTable = Nothing)
            Try
                isDigital = True
                ModelRange = RangeName
                SerialNumber = SN
                ReferenceLevel = RefLevel
                TempC = tempUncCoef ' this is the temperature effect coefficient
                Resolution = maxResolution
                nativeUnit = calUnits
                risingCal = risingPressCal
                fallingCal = fallingPressCal
                minP = minPress
                maxP = maxPress
                calTemp = calTemperature
                convFactor = conversionFact
                If risingCal Is Nothing Then
                    risingCal = New calTable
                End If
                If fallingCal Is Nothing Then
                    fallingCal = New calTable
                End If

            Catch ex As Exception
                MsgBox("Couldn't add digital reference. Contact Contoso Calibration")
            End Try
        End Sub

        Function getCorrection(ByVal pressure As Double, ByVal isRisingPressure As Boolean) As Double
            If isRisingPressure Then
                Return risingCal.getCorrection(pressure)
            Else
                Return fallingCal.getCorrection(pressure)

            End If
        End Function

        Function getRefUncertainty(ByVal pressure As Double, ByVal isRisingPressure As Boolean) As Double
            If isRisingPressure Then
                Return risingCal.getUncertainty(pressure)
            Else
                Return fallingCal.getUncertainty(pressure)
            End If
        End Function

        Function getRefDrift(ByVal pressure As Double, ByVal isRisingPressure As Boolean) As Double
            If isRisingPressure Then
                Return risingCal.getDrift(pressure)
            Else
                Return fallingCal.getDrift(pressure)
            End If
        End Function

        Function AddCalPoint(ByVal nominalPressure As Double, ByVal correction As Double, ByVal uncertainty As Double, ByVal isRisingCondition As Boolean,
                             Optional ByVal drift As Double = Nothing) As Boolean
            Try
                If isRisingCondition Then
                    Return risingCal.Add(nominalPressure, correction, uncertainty, drift)
                Else
                    Return fallingCal.Add(nominalPressure, correction, uncertainty, drift)
                End If

            Catch ex As Exception

            End Try
        End Function

        Function getEnvUnc(ByVal pressInkPa As Double) As Double?
            Return UncEnv.getUnc(pressInkPa)
        End Function

        ' this function gets returned (when an object is cast to a string) or appears in combo boxes etc
        Overrides Function ToString() As String
            If Parent Is Nothing Then
                Return ModelRange & " S/N:" & SerialNumber
                'If ModelRange contains Parent.Model must not repeat it. 
            ElseIf InStr(ModelRange, Parent.Model) > 0 Then
                Return Split(Parent.Manufacturer, " ")(0) & ", " & ModelRange & " S/N:" & SerialNumber
            Else
                Return Split(Parent.Manufacturer, " ")(0) & " " & Parent.Model & ", " & ModelRange & " S/N:" & SerialNumber
            End If
        End Function

        'access methods for range object
        Function getIsDigital() As Boolean
            If isDigital Then
                Return True
            Else
                Return False
            End If
        End Function

        ' ALL OTHER PARAMATER ARE ALREADY PUBLIC AS THEY ARE USEFUL
    End Class

    <Serializable()> _
    Public Class PressureReference
        Private Ranges As New Collection ' Collection containing all the ranges (this object is a pressure reference, not just one nominal pressure)
        Private WeightSets As New Collection
        ' Private ranges can share WeightSets but only one at a time can be selected (and one WS could be selected by two ranges)
        Private Code As String
        Private currentRange As Range
        Private currentWS As WeightSet
        Public FluidDensity As Double
        Public CertDate As Date
        Public DueDate As Date
        Public CertNo As String
        Public Manufacturer As String
        Public Model As String
        Public Fluid As String
        Public SerialNumber As String

        ' in each Wieghtset class and range class is a tostring method that returns the name (alone for the weightsets and with
        'the model and manufacturer as wells for the ranges.
        ' pressure reference returns just a Manufacturer, Model, Serial Number

        '' all get methods should return nothing if no value is defined.
        Function getWeightSets() As Collection
            'returns just the collection of weightsets because the refernce knows which one is in use
            If WeightSets.Count > 0 Then Return WeightSets Else Return Nothing
        End Function
        Function getCurrentWeightSet() As WeightSet
            If currentWS IsNot Nothing Then Return currentWS Else Return Nothing
        End Function
        Function getRanges() As Collection
            If Ranges.Count > 0 Then Return Ranges Else Return Nothing
        End Function
        Function getCurrentRange() As Range
            If currentRange IsNot Nothing Then Return currentRange Else Return Nothing
        End Function
        Function AddRange(ByRef newRanges As Range, ByRef rangeName As String) As Boolean
            Try
                Ranges.Add(newRanges, rangeName)     ' add the range object under the name rangeName
                Return True
            Catch ex As Exception
                Return False                'return false as an error occured (just not adding as duplicate))
            End Try

        End Function ' must initlaise a range before it can be added
        Function AddWeightSet(ByRef newWS As WeightSet, ByRef wsName As String) As Boolean
            Try
                If WeightSets.Count = 1 AndAlso WeightSets(1).ToString = "" Then WeightSets.Clear()
                ' this will clear the collection if there is only one ws and it's the default weightset with the name ""
                WeightSets.Add(newWS, wsName) ' add the weight set to the collection under the name wsName
                Return True
            Catch ex As Exception
                Return False
            End Try

        End Function
        Function setCurrentRange(ByRef rangeToSet As Range) As Boolean
            ' must have a range to set to; won't do the lookup.
            If Ranges.Contains(rangeToSet.ToString) Then
                currentRange = Ranges(rangeToSet.ToString())
                Return True
            Else
                Return False
            End If
        End Function

        Function setCurrentWS(ByRef wsToSet As WeightSet) As Boolean
            ' must have a weight set to set to, doesn't do a lookup
            If WeightSets.Contains(wsToSet.ToString) Then
                currentWS = WeightSets(wsToSet.ToString())
                Return True
            Else
                Return False
            End If
        End Function

        ' custom ToString method
        Overrides Function ToString() As String
            Return Manufacturer & " " & Model & " S/N:" & SerialNumber
        End Function
        ' custom isDigital - from the current range
        Function isDigital() As Boolean
            If Not (currentRange Is Nothing) Then
                Return currentRange.getIsDigital
            Else
                Return False
            End If
        End Function
    End Class

    <Serializable()> _
    Public Class UncEnvSpec

        Public specList As Collection

        ' once an uncEnvSpec is initialised it cannot be edited, if a literature spec is to be changed into a printed uncertainty spec then the only way is to build a new spec 
        ' from scratch using the print spec. Don't change what got printed!
        Public Sub New()
            specList = New Collection
        End Sub

        Public Sub Add(ByVal maxrange As Double, ByVal minrange As Double, ByVal specPercent As Double, ByVal specAbs As Double)
            Dim somepoint As New UncEnvPoint(maxrange, minrange, specPercent, specAbs)
            specList.Add(somepoint)
        End Sub

        Function getUnc(ByVal pressInkPa As Double) As Double?
            ' returns the uncertainty in kPa at the given pressure. 
            Dim x As UncEnvPoint = Nothing
            Dim absmin As Double
            Dim absmax As Double

            Dim p As UncEnvPoint

            For Each p In specList
                If absmin = 0 Then absmin = p.min
                If absmin > p.min Then absmin = p.min
                If absmax < p.max Then absmax = p.max
                If pressInkPa > p.min And pressInkPa <= p.max Then
                    'pressure is in range
                    If (x Is Nothing) Then x = p
                    If p.perc < x.perc Then
                        x = p
                    End If
                End If

            Next
            'run a second check to see if we can ballpark. (only if the first pass failed)
            If x Is Nothing Then
                Dim smallJUST As Double
                If absmin * 0.9 <= pressInkPa And absmin > pressInkPa Then smallJUST = absmin
                If absmax * 1.1 >= pressInkPa And absmax < pressInkPa Then smallJUST = absmax

                'now loop through looking for just using the just value.
                For Each p In specList
                    If smallJUST <> 0 And smallJUST >= p.min And smallJUST <= p.max Then
                        'pressure is in range
                        If x Is Nothing Then x = p
                        If p.perc < x.perc Then
                            x = p
                        End If
                    End If

                Next

            End If


            If Not (x Is Nothing) Then
                If x.abs > (x.perc / 100 * pressInkPa) Then 'if abs is bigger than pressure percentage use abosulte 
                    Return x.abs
                Else
                    Return (x.perc / 100 * pressInkPa)
                End If
            Else 'otherwise return nothing
                Return Nothing
            End If
        End Function

        ' when we print the uncertainty spec from a calibration cert we want to be able to valiate that it was correctly transcribed after we've done it.
        ' this function returns the first available spec, so that we may put it back in the GUI

        Function getFirstSpec() As UncEnvPoint
            If specList.Count = 0 Then
                Return Nothing
            Else
                Return specList(1)
            End If
        End Function


    End Class

    <Serializable()> _
    Public Class UncEnvPoint
        Public max As Double
        Public min As Double
        Public perc As Double
        Public abs As Double

        Public Sub New(ByVal maxrange As Double, ByVal minrange As Double, ByVal specPercent As Double, ByVal specAbs As Double)
            max = maxrange
            min = minrange
            perc = specPercent
            abs = specAbs
        End Sub


    End Class

    <Serializable()> _
    Public Class TestPoint
        Implements ICloneable
        Public PressRef As PressureReference ' Reference used in the calibration
        Public haveTrimMass As Boolean 'private
        Public isRising As Boolean
        Public Alarm1 As String
        Public Alarm2 As String
        Public TrimMass As Single 'public
        Public Tolerance As Single 'private
        Public FluidDensity As Single 'private
        Public Temperature As Single 'public
        Public Target As Double 'public
        Public Pressure As Double
        Public DigDisplay As Double
        Public Head As Double
        Public Gravity As Double
        Public UnitFactor As Double 'private
        Public digUnitFactor As Double
        Public Uncertainty As Double 'public
        Public GravityUnc As Double
        Public TempUnc As Double
        Public HeadUnc As Double
        Public FluidDensityUnc As Double
        Public EnvUnc As Double
        Public RefUnc As Double

        'deep clone
        Function Clone() As Object Implements ICloneable.Clone
            Dim mem As New IO.MemoryStream
            Dim b As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            b.Serialize(mem, Me)
            mem.Position = 0
            Return b.Deserialize(mem)
        End Function

        Function currentWS() As WeightSet
            Try
                Return PressRef.getCurrentWeightSet
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
        Function currentRange() As Range
            Try
                Return PressRef.getCurrentRange()
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
        Function setCurrentRange(ByRef rangeToSet As Range) As Boolean
            If PressRef.setCurrentRange(rangeToSet) Then Return True Else Return False
        End Function
        Function setCurrentWS(ByRef wsToSet As WeightSet) As Boolean
            Return PressRef.setCurrentWS(wsToSet)
        End Function
    End Class

    <Serializable()> _
    Public Class calTable
        Private calPoints As New List(Of calPoint) ' create new CalPoint list

        Function Add(ByVal NomP As Double, ByVal Corr As Double, ByVal Unc As Double, Optional ByVal Drift As Double = 0) As Boolean
            ' try to parse and add new nominal pressure. if fails return false
            Try
                calPoints.Add(New calPoint(NomP, Corr, Unc, Drift))
                ' keep the list sorted by increasing nominal pressure
                calPoints.Sort()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Function getCorrection(ByVal pressure As Double) As Double

            ' find correction by interpolation

            ' Find bounds of calpoints
            If calPoints.First.nomP >= pressure Then
                Return calPoints.First.corr
            ElseIf calPoints.Last.nomP <= pressure Then
                Return calPoints.Last.corr
            Else
                For incr As Integer = 0 To calPoints.Count - 1
                    ' must have a boundary on each point less than the last (can't get the calpoints that surround the last one)
                    If pressure >= calPoints(incr).nomP And pressure < calPoints(incr + 1).nomP Then
                        ' interpolate corrections
                        Dim Rangefraction = (pressure - calPoints(incr).nomP) / _
                                            (calPoints(incr + 1).nomP - calPoints(incr).nomP)
                        Return calPoints(incr).corr + (calPoints(incr + 1).corr - calPoints(incr).corr) * _
                                Rangefraction
                    End If
                Next
                Return 0

            End If

        End Function

        Function getUncertainty(ByVal pressure As Double) As Double

            ' find uncertainty by interpolation

            ' Find bounds of calpoints
            If calPoints.First.nomP >= pressure Then
                Return calPoints.First.unc
            ElseIf calPoints.Last.nomP <= pressure Then
                Return calPoints.Last.unc
            Else
                ' must have a boundary on each point less than the last (can't get the calpoints that surround the last one)
                For incr As Integer = 0 To calPoints.Count - 1
                    If pressure >= calPoints(incr).nomP And pressure < calPoints(incr + 1).nomP Then
                        ' interpolate uncertainties
                        Dim Rangefraction = (pressure - calPoints(incr).nomP) / _
                                            (calPoints(incr + 1).nomP - calPoints(incr).nomP)
                        Return calPoints(incr).unc + (calPoints(incr + 1).unc - calPoints(incr).unc) * Rangefraction
                    End If
                Next
                Return 0

            End If

        End Function

        Function getDrift(ByVal pressure As Double) As Double

            ' find drift by interpolation

            ' Find bounds of calpoints
            If calPoints.First.nomP >= pressure Then
                Return calPoints.First.drift
            ElseIf calPoints.Last.nomP <= pressure Then
                Return calPoints.Last.drift
            Else
                ' must have a boundary on each point less than the last (can't get the calpoints that surround the last one)
                For incr As Integer = 0 To calPoints.Count - 1
                    If pressure >= calPoints(incr).nomP And pressure < calPoints(incr + 1).nomP Then
                        ' interpolate drifts
                        Dim Rangefraction = (pressure - calPoints(incr).nomP) / _
                                            (calPoints(incr + 1).nomP - calPoints(incr).nomP)
                        Return calPoints(incr).drift + (calPoints(incr + 1).drift - calPoints(incr).drift) * Rangefraction
                    End If
                Next
                Return 0

            End If

        End Function

        Function getCalTable() As List(Of calPoint)
            Return calPoints
        End Function

    End Class

    <Serializable()> _
    Public Class calPoint
        Implements IComparable(Of calPoint)
        Public nomP As Double
        Public corr As Double
        Public unc As Double
        Public drift As Double

        Sub New(ByVal NominalP As Double, ByVal Correction As Double, _
                ByVal Uncertainty As Double, _
                Optional ByVal driftAllowance As Double = 0)

            Try
                'assign values from parameters
                nomP = NominalP
                corr = Correction
                unc = Uncertainty
                drift = driftAllowance
            Catch ex As Exception

            End Try

        End Sub

        Public Function CompareTo(ByVal other As calPoint) As Integer Implements IComparable(Of calPoint).CompareTo
            ' use compare to to objectively sort nominal pressures.
            Return (nomP.CompareTo(other.nomP))
        End Function

    End Class

End Module
