''' <summary>
''' The simulator's exchange with the autopilot (SymulatorUDP): API ids of its two requests.
''' LONGs1 reads the autopilot's state (word 0: mode bits 0-15, navigation mode 16-23, step
''' 24-31), its servo pulses in us (words 1-7, two to a word) and the course difference (word 8);
''' LONGs0 writes the flight state the simulation computed (SymulatorUDP.SendToAutopilot).
''' </summary>
Public Class UDPDevice
    Public Enum REQUEST As UInteger
        LONGs0 = 200
        LONGs1 = 201
    End Enum
End Class
