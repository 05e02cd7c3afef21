' Builds the airplane models used by the simulation: three fixed airframes, a helper that adds a
' tapered wing with optional winglets to an existing airplane, and a loader that builds an
' airplane from an XML parts file. The airframe functions create airfoil and ellipsoid shapes, set
' their size, position and orientation, call Recalc, then add each shape to airShapes and its
' massAndInertia to the mass list. Left-side parts are copies of right-side parts with y position
' and roll mirrored. Each function that returns an airplane finishes, on success, by folding every
' mass into the airplane's center of gravity and then, in a second pass, into its inertia.
Imports System.Xml


Module Airplanes

    ''' <summary>
    ''' Adds four spanwise segments per side and, when winglet is nonzero, one winglet per side;
    ''' dihedral and pitch are radians since they feed Math.Sin and orientation directly. Shapes go
    ''' to airShapes only.
    ''' </summary>
    Public Sub TapperedWings(airplane As AirplaneData.AirplaneDef, winglen As Double, offsetX As Double, offsetZ As Double, chordRoot As Double, chordTip As Double, swept As Double,
                             profile As airfoils.ProfileDef, pitch As Double, dihedral As Double, winglet As Double)
        ' Root mid-chord position shifted by offsetX; only the winglet placement reads it.
        Dim x0 As Double = offsetX + chordRoot / 2
        ' swept is reduced by half the chord difference before any use, so TrapezoidCenter and the
        ' winglet x both see the adjusted value; root 0.3, tip 0.1 and swept 0.1 give 0.0.
        swept = swept - (chordRoot - chordTip) / 2
        Dim segments As Integer = 4
        Dim seglen = winglen / segments
        For i As Integer = 1 To segments
            Dim Rwing As New Shape.ShapeAirfoilDef("RWingSeg" & i.ToString)
            Dim Lwing As New Shape.ShapeAirfoilDef("LWingSeg" & i.ToString)
            ' Chord at the middle of segment i, interpolated linearly from root to tip: with root
            ' 0.3, tip 0.1 and 4 segments, segment 1 gets 0.3 - 0.2*0.5/4 = 0.275 and segment 4
            ' gets 0.125.
            Dim segChord = chordRoot - (chordRoot - chordTip) * (i - 0.5) / segments
            With Rwing
                .profile = profile
                .length = winglen / segments
                .chord = segChord
                ' profile.thickness is used as a fraction of chord, so absolute thickness shrinks
                ' with each segment's chord.
                .thickness = profile.thickness * segChord
                Dim coord = Shape.TrapezoidCenter(i, segments, winglen, chordRoot, chordTip, swept)
                coord.x += offsetX
                ' z from TrapezoidCenter is replaced, not offset: height rises with spanwise
                ' distance times sin(dihedral), so outer segments sit higher.
                coord.z = offsetZ + coord.y * Math.Sin(dihedral)
                .center.CopyFrom(coord)
                ' Right side rolls by negative dihedral; the left copy negates it again.
                .orientation.roll = -dihedral
                .orientation.pitch = pitch
            End With
            ' The left segment starts as a copy of the finished right one, so chord, pitch, x and
            ' z match and only y and roll are mirrored below.
            Lwing.CopyFrom(Rwing)
            Lwing.center.y = -Rwing.center.y
            Lwing.orientation.roll = -Rwing.orientation.roll
            airplane.airShapes.Add(Rwing)
            airplane.airShapes.Add(Lwing)
        Next
        'Winglets
        If winglet <> 0 Then
            ' Winglets use the tip chord and are centered winglet/2 beyond the span end, at the
            ' height the dihedral line reaches at winglen.
            Dim Rwinglet As New Shape.ShapeAirfoilDef("RWinglet")
            Dim Lwinglet As New Shape.ShapeAirfoilDef("LWinglet")
            With Rwinglet
                .profile = profile
                .length = winglet
                .chord = chordTip
                .thickness = profile.thickness * chordTip
                .center.y = winglen + winglet / 2
                .center.x = x0 + swept
                .center.z = offsetZ + winglen * Math.Sin(dihedral)
                ' Fixed 40 degree cant, independent of dihedral; mirrored on the left like the
                ' segments.
                .orientation.roll = Deg2Rad(-40)
                .orientation.pitch = pitch
            End With
            Lwinglet.CopyFrom(Rwinglet)
            Lwinglet.center.y = -Rwinglet.center.y
            Lwinglet.orientation.roll = -Rwinglet.orientation.roll
            airplane.airShapes.Add(Rwinglet)
            airplane.airShapes.Add(Lwinglet)
        End If
    End Sub


    ''' <summary>
    ''' Builds a glider with NACA 2408 wings and ailerons, a tail of vertical stabilizer, rudder,
    ''' horizontal stabilizer and elevator, one motor with an APC 12x6E propeller, an ellipsoid
    ''' fuselage and a battery box.
    ''' </summary>
    Public Function FPV_Glider() As AirplaneData.AirplaneDef
        Dim airplane As New AirplaneData.AirplaneDef("")
        airplane.rightWing = New Shape.ShapeAirfoilDef("rightWing")
        Dim vertStab As Shape.ShapeAirfoilDef
        Dim HorizStab As Shape.ShapeAirfoilDef
        With airplane.rightWing
            .profile = New airfoils.NACA2408("")
            .length = 1.2
            .chord = 0.18
            .thickness = 0.03
            .center.x = -0.05
            .center.y = 0.7
            .orientation.roll = Deg2Rad(-3)
            ' Reads the roll set just above, so that line must stay first: -0.05 - 0.6*sin(-3°) ≈
            ' -0.05 + 0.0314 = -0.0186.
            .center.z = -0.05 - (.length / 2 * Math.Sin(.orientation.roll))
            .orientation.pitch = Deg2Rad(1)
            .massAndInertia.mass = 0.45
            ' Runs after every dimension and the mass are set; the mirrored left wing calls it
            ' again after its own changes.
            .Recalc()
        End With
        airplane.airShapes.Add(airplane.rightWing)
        airplane.mass.Add(airplane.rightWing.massAndInertia)

        ' Takes z and orientation from the right wing, so the wing block must come first.
        airplane.rightAileron = New Shape.ShapeAirfoilDef("rightAileron")
        With airplane.rightAileron
            .length = 0.6
            .chord = 0.05
            .thickness = 0.006
            .center.x = -0.14
            .center.y = 0.85
            .center.z = airplane.rightWing.center.z
            .orientation.CopyFrom(airplane.rightWing.orientation)
            .massAndInertia.mass = 0.05
            .Recalc()
        End With
        airplane.airShapes.Add(airplane.rightAileron)
        airplane.mass.Add(airplane.rightAileron.massAndInertia)

        airplane.leftWing = New Shape.ShapeAirfoilDef("leftWing")
        With airplane.leftWing
            ' Dimensions, profile and mass carry over from the copy; only y and roll are mirrored.
            .CopyFrom(airplane.rightWing)
            .center.y = -.center.y
            .orientation.roll = -.orientation.roll
            .Recalc()
        End With
        airplane.airShapes.Add(airplane.leftWing)
        airplane.mass.Add(airplane.leftWing.massAndInertia)

        airplane.leftAileron = New Shape.ShapeAirfoilDef("leftAileron")
        With airplane.leftAileron
            ' Copies the right aileron, then takes orientation from the left wing to get the
            ' mirrored roll, so leftWing must already be built.
            .CopyFrom(airplane.rightAileron)
            .center.y = -.center.y
            .orientation.CopyFrom(airplane.leftWing.orientation)
            .Recalc()
        End With
        airplane.airShapes.Add(airplane.leftAileron)
        airplane.mass.Add(airplane.leftAileron.massAndInertia)

        vertStab = New Shape.ShapeAirfoilDef("VertStab")
        With vertStab
            .center.x = -0.8
            .center.z = -0.08
            .center.y = 0
            .length = 0.24
            .chord = 0.09
            .thickness = 0.005
            ' A 90 degree roll stands this surface vertical.
            .orientation.roll = Deg2Rad(90)
            .massAndInertia.mass = 0.04
            .Recalc()
        End With
        airplane.airShapes.Add(vertStab)
        airplane.mass.Add(vertStab.massAndInertia)

        Dim rudder = New Shape.ShapeAirfoilDef("Rudder")
        airplane.rudders.Add(rudder)
        With rudder
            .center.x = -0.865
            .center.z = -0.08
            .center.y = 0
            .length = 0.24
            .chord = 0.04
            .thickness = 0.005
            ' Rudder and elevator take their orientation from the fixed surface just ahead of
            ' them.
            .orientation.CopyFrom(vertStab.orientation)
            .massAndInertia.mass = 0.015
            .Recalc()
        End With
        airplane.airShapes.Add(rudder)
        airplane.mass.Add(rudder.massAndInertia)


        HorizStab = New Shape.ShapeAirfoilDef("HorizStab")
        With HorizStab
            .center.x = -0.8
            .center.z = 0.05
            .center.y = 0
            .length = 0.65
            .chord = 0.09
            .thickness = 0.005
            .massAndInertia.mass = 0.06
            .Recalc()
        End With
        airplane.airShapes.Add(HorizStab)
        airplane.mass.Add(HorizStab.massAndInertia)

        airplane.elevator = New Shape.ShapeAirfoilDef("Elevator")
        With airplane.elevator
            .center.x = -0.865
            .center.z = 0.05
            .center.y = 0
            .length = 0.65
            .chord = 0.04
            .thickness = 0.005
            .orientation.CopyFrom(HorizStab.orientation)
            .massAndInertia.mass = 0.02
            .Recalc()
        End With
        airplane.airShapes.Add(airplane.elevator)
        airplane.mass.Add(airplane.elevator.massAndInertia)


        Dim propulsion As New AirplaneData.PropulsionDef("")
        propulsion.propeller = New Propeller.APC12x6E("")
        propulsion.CW = True
        ' Thrust line is tilted -5 degrees in pitch.
        propulsion.angle.pitch = Deg2Rad(-5)
        propulsion.motor = New AirplaneData.MotorDef("3F_Electric")
        propulsion.center.x = -0.25
        propulsion.center.y = 0
        propulsion.center.z = -0.17
        With propulsion.motor
            .mass.mass = 0.15
            .mass.size.x = 0.04
            .mass.size.y = 0.03
            .mass.size.z = 0.03
            ' Motor mass sits at the propulsion center moved 0.03 forward in x; RecalcInertia
            ' needs size and mass set first.
            .mass.center.CopyFrom(propulsion.center)
            .mass.center.x += 0.03
            .mass.RecalcInertia()
            .maxRpm = 12000
            .maxPower = 500
        End With
        ' Only the motor's mass enters the mass list; the propulsion unit goes to propulsions, not
        ' airShapes.
        airplane.mass.Add(propulsion.motor.mass)
        airplane.propulsions.Add(propulsion)

        Dim fuselage = New Shape.ShapeEllipsoidDef("Fuselage")
        fuselage.Lx = 0.57
        fuselage.D = 0.09
        fuselage.Shell = False
        fuselage.center.x = -0.08
        fuselage.massAndInertia.mass = 1.5
        fuselage.Recalc()

        airplane.airShapes.Add(fuselage)
        airplane.mass.Add(fuselage.massAndInertia)
        ' Battery contributes mass and inertia only; it is never added to airShapes.
        Dim fuselage_Battery = New AirplaneData.MassBoxDef("battery")
        fuselage_Battery.mass = 0.9
        fuselage_Battery.size.x = 0.14
        fuselage_Battery.size.y = 0.06
        fuselage_Battery.size.z = 0.06
        fuselage_Battery.center.x = 0.23
        fuselage_Battery.center.y = 0
        fuselage_Battery.center.z = 0
        fuselage_Battery.RecalcInertia()
        airplane.mass.Add(fuselage_Battery)

        ' Two separate passes: every mass is folded into the center of gravity before any is added
        ' to inertia, so merging the loops would change what massAndInertia holds when the first
        ' inertia call runs.
        For Each p In airplane.mass
            forcesAndMomentums.AddMassToCenterOfGravity(p, airplane.massAndInertia)
        Next

        For Each p In airplane.mass
            forcesAndMomentums.AddMassToInertia(p, airplane.massAndInertia)
        Next

        Return airplane
    End Function
    ''' <summary>
    ''' Builds a glider with NACA 2410 wings set at a 3 degree pitch, ailerons, tail surfaces, an
    ''' APC 8x4E propeller, a fuselage and a battery.
    ''' </summary>
    Public Function SkySurfer2000() As AirplaneData.AirplaneDef
        Dim airplane As New AirplaneData.AirplaneDef("")
        Dim angleOfAttack = Deg2Rad(3)
        Dim rightWing As New Shape.ShapeAirfoilDef("RightWing")
        With rightWing
            .profile = New airfoils.NACA2410("")
            .length = 0.95
            .chord = 0.24
            ' Thickness is a tenth of the chord: 0.24 / 10 = 0.024.
            .thickness = .chord / 10
            .center.x = -0.12
            .center.y = 0.52
            ' Unlike FPV_Glider, z is fixed here and not corrected for the 2 degree roll.
            .center.z = -0.12
            .orientation.roll = Deg2Rad(-2)
            .orientation.pitch = angleOfAttack
            .massAndInertia.mass = 0.25
            .Recalc()
        End With
        airplane.airShapes.Add(rightWing)
        airplane.mass.Add(rightWing.massAndInertia)

        airplane.rightAileron = New Shape.ShapeAirfoilDef("RightAileron")
        With airplane.rightAileron
            .length = 0.7
            .chord = 0.06
            .thickness = 0.007
            .center.x = -0.18
            .center.y = 0.5
            ' Depends on rightWing for z and orientation, so the wing must be set up first.
            .center.z = rightWing.center.z
            .orientation.CopyFrom(rightWing.orientation)
            .massAndInertia.mass = 0.05
            .Recalc()
        End With
        airplane.airShapes.Add(airplane.rightAileron)
        airplane.mass.Add(airplane.rightAileron.massAndInertia)

        Dim leftWing As New Shape.ShapeAirfoilDef("LeftWing")
        With leftWing
            .CopyFrom(rightWing)
            .center.y = -.center.y
            .orientation.roll = -.orientation.roll
            .Recalc()
        End With
        airplane.airShapes.Add(leftWing)
        airplane.mass.Add(leftWing.massAndInertia)

        airplane.leftAileron = New Shape.ShapeAirfoilDef("LeftAileron")
        With airplane.leftAileron
            .CopyFrom(airplane.rightAileron)
            .center.y = -.center.y
            ' Orientation comes from leftWing so the aileron gets its mirrored roll.
            .orientation.CopyFrom(leftWing.orientation)
            .Recalc()
        End With
        airplane.airShapes.Add(airplane.leftAileron)
        airplane.mass.Add(airplane.leftAileron.massAndInertia)

        Dim vertStab = New Shape.ShapeAirfoilDef("VertStab")
        With vertStab
            .center.x = -0.7
            .center.z = -0.1
            .center.y = 0
            .length = 0.2
            .chord = 0.09
            .thickness = 0.005
            .orientation.roll = Deg2Rad(90)
            .massAndInertia.mass = 0.03
            .Recalc()
        End With
        airplane.airShapes.Add(vertStab)
        airplane.mass.Add(vertStab.massAndInertia)

        Dim rudder = New Shape.ShapeAirfoilDef("Rudder")
        airplane.rudders.Add(rudder)
        With rudder
            .center.x = -0.7
            .center.z = -0.1
            .center.y = 0
            .length = 0.2
            .chord = 0.04
            .thickness = 0.005
            .orientation.CopyFrom(vertStab.orientation)
            .massAndInertia.mass = 0.01
            .Recalc()
        End With
        airplane.airShapes.Add(rudder)
        airplane.mass.Add(rudder.massAndInertia)

        Dim HorizStab = New Shape.ShapeAirfoilDef("HorizStab")
        With HorizStab
            .center.x = -0.75
            .center.z = 0.04
            .center.y = 0
            .length = 0.59
            .chord = 0.07
            .thickness = 0.005
            .massAndInertia.mass = 0.05
            .Recalc()
        End With
        airplane.airShapes.Add(HorizStab)
        airplane.mass.Add(HorizStab.massAndInertia)

        airplane.elevator = New Shape.ShapeAirfoilDef("Elevator")
        With airplane.elevator
            .center.x = -0.8
            .center.z = 0.04
            .center.y = 0
            .length = 0.47
            .chord = 0.045
            .thickness = 0.005
            .orientation.CopyFrom(HorizStab.orientation)
            .massAndInertia.mass = 0.02
            .Recalc()
        End With
        airplane.airShapes.Add(airplane.elevator)
        airplane.mass.Add(airplane.elevator.massAndInertia)

        Dim propulsion As New AirplaneData.PropulsionDef("")
        propulsion.propeller = New Propeller.APC8x4E("")
        propulsion.CW = True
        ' Thrust line pitched -15 degrees, steeper than the FPV glider's -5.
        propulsion.angle.pitch = Deg2Rad(-15)
        propulsion.motor = New AirplaneData.MotorDef("3F_Electric")
        propulsion.center.x = -0.27
        propulsion.center.y = 0
        propulsion.center.z = -0.17
        With propulsion.motor
            .mass.mass = 0.15
            .mass.size.x = 0.04
            .mass.size.y = 0.03
            .mass.size.z = 0.03
            .mass.center.CopyFrom(propulsion.center)
            .mass.center.x += 0.03
            .mass.RecalcInertia()
            ' Higher top speed than FPV_Glider's 12000 for the same motor mass and power.
            .maxRpm = 20000
            .maxPower = 500
        End With
        airplane.mass.Add(propulsion.motor.mass)
        airplane.propulsions.Add(propulsion)

        Dim fuselage = New Shape.ShapeEllipsoidDef("Fuselage")
        fuselage.Lx = 0.6
        fuselage.D = 0.09
        fuselage.Shell = False
        fuselage.center.x = -0.08
        fuselage.massAndInertia.mass = 0.9
        fuselage.Recalc()

        airplane.airShapes.Add(fuselage)
        airplane.mass.Add(fuselage.massAndInertia)

        ' Battery adds mass only; it is not an air shape.
        Dim FuselageBattery = New AirplaneData.MassBoxDef("Battery")
        FuselageBattery.mass = 0.6
        FuselageBattery.size.x = 0.16
        FuselageBattery.size.y = 0.06
        FuselageBattery.size.z = 0.06
        FuselageBattery.center.x = 0.14
        FuselageBattery.center.y = 0
        FuselageBattery.center.z = 0
        FuselageBattery.RecalcInertia()
        airplane.mass.Add(FuselageBattery)

        ' Center of gravity is summed for all masses first, inertia in a second pass, as in the
        ' other builders.
        For Each p In airplane.mass
            forcesAndMomentums.AddMassToCenterOfGravity(p, airplane.massAndInertia)
        Next

        For Each p In airplane.mass
            forcesAndMomentums.AddMassToInertia(p, airplane.massAndInertia)
        Next

        Return airplane
    End Function
    ''' <summary>
    ''' Builds only a horizontal stabilizer and a fuselage centered at x = 0, with no propulsion,
    ''' wings or control surfaces, so those members stay as the AirplaneDef constructor leaves them.
    ''' </summary>
    Public Function Airplane_FallingHStab() As AirplaneData.AirplaneDef
        Dim airplane As New AirplaneData.AirplaneDef("")

        Dim HorizStab = New Shape.ShapeAirfoilDef("HorizStab")
        With HorizStab
            .center.x = -0.8
            .center.z = 0.05
            .center.y = 0
            .length = 0.65
            ' Chord 0.15 is wider than the 0.09 used by the full airframes.
            .chord = 0.15
            .thickness = 0.005
            .massAndInertia.mass = 0.06
            .Recalc()
        End With
        airplane.airShapes.Add(HorizStab)
        airplane.mass.Add(HorizStab.massAndInertia)

        Dim fuselage = New Shape.ShapeEllipsoidDef("Fuselage")
        fuselage.Lx = 0.5
        fuselage.D = 0.1
        fuselage.Shell = False
        fuselage.center.x = 0
        fuselage.massAndInertia.mass = 1
        fuselage.Recalc()

        airplane.airShapes.Add(fuselage)
        airplane.mass.Add(fuselage.massAndInertia)

        ' Same two-pass mass fold as the other builders, over just two masses.
        For Each p In airplane.mass
            forcesAndMomentums.AddMassToCenterOfGravity(p, airplane.massAndInertia)
        Next

        For Each p In airplane.mass
            forcesAndMomentums.AddMassToInertia(p, airplane.massAndInertia)
        Next

        Return airplane
    End Function
    ''' <summary>
    ''' Builds an airplane from an XML parts file; returns Nothing if the file cannot be loaded.
    ''' </summary>
    Public Function LoadVehicleFile(fileName As String, Optional partlist As List(Of Parts.PartBase) = Nothing) As AirplaneData.AirplaneDef
        Dim airplane As New AirplaneData.AirplaneDef("")
        If partlist Is Nothing Then
            partlist = New List(Of Parts.PartBase)
        End If
        Dim doc As New XmlDocument
        ' With no resolver, Load does not fetch external resources such as DTDs or entities
        ' referenced by the file.
        doc.XmlResolver = Nothing
        ' Any exception from Load, whether a missing file or malformed XML, shows the same message
        ' and returns Nothing, so callers must handle a Nothing result.
        Try
            doc.Load(fileName)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Script not found!")
            Return Nothing
        End Try
        ' partlist is filled from the document and then iterated; a caller that passes its own
        ' list can inspect it after the call.
        Parts.LoadPartsFromXML(doc, partlist)
        ' Each part builds itself into the airplane in list order; mass totals are computed only
        ' after every part has added its masses.
        For Each p In partlist
            p.Build(airplane)
        Next

        ' Center of gravity over all masses first, then inertia, matching the fixed airframes.
        For Each p In airplane.mass
            forcesAndMomentums.AddMassToCenterOfGravity(p, airplane.massAndInertia)
        Next
        For Each p In airplane.mass
            forcesAndMomentums.AddMassToInertia(p, airplane.massAndInertia)
        Next
        Return airplane
    End Function

End Module
