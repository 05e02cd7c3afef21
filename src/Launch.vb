Module Launch
    Public Sub Airborne(simulation As AirplaneData.SimulationDef, amsl As Double, speed As Double, pitch As Double, roll As Double, heading As Double, lon As Double, lat As Double)
        With simulation
            Dim gravity, north As AirplaneData.CoordinatesDef

            gravity = New AirplaneData.CoordinatesDef("")
            ' In earth axes z points down and x points north.
            gravity.z = 1.0
            north = New AirplaneData.CoordinatesDef("")
            north.x = 1.0
            ' These rotations compose onto whatever the matrix already holds, so it must start as
            ' identity for the angles to be absolute. Its columns must be set, or this throws.
            ' Heading is taken off first, then pitch, then roll, the order GetEarthPRH_FromVehicle
            ' reads them back in.
            .vehicle.matrix.RotateOZ(-heading)
            .vehicle.matrix.RotateOY(-pitch)
            .vehicle.matrix.RotateOX(-roll)

            .vehicleAngle.pitch = pitch
            .vehicleAngle.roll = roll
            .vehicleAngle.yaw = heading

            .vehicleGPS.amsl = amsl
            .vehicleGPS.longitude = lon
            .vehicleGPS.latitude = lat

            AxisTransforms.EarthToVehicle(gravity, .vehicle.gravity, .vehicle.matrix)
            AxisTransforms.EarthToVehicle(north, .vehicle.north, .vehicle.matrix)

            .vehicle.rotationSpeed.Clear()
            .vehicle.linearSpeed.Clear()
            ' The initial speed lies along vehicle x only, with no rotation. The earth-frame speed
            ' comes from the transpose.
            .vehicle.linearSpeed.x = speed
            AxisTransforms.EarthFromVehicle(.vehicleSpeed, .vehicle.linearSpeed, .vehicle.matrix)
        End With
    End Sub
End Module
