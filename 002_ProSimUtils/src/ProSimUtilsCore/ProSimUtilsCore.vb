Namespace ProSimUtilsCore
    ''' <summary>
    ''' An interface for a message reciever.
    ''' </summary>
    Public Interface IMessageConnector
        ''' <summary>
        ''' A sub to respond to a message.
        ''' </summary>
        ''' <param name="messageType">The type of message.</param>
        ''' <param name="message">The message.</param>
        Sub getMessage(messageType As String, message As String)

        ''' <summary>
        ''' A procedure to send a message.
        ''' </summary>
        ''' <param name="messageType">The type of message.</param>
        ''' <param name="message">The message to send.</param>
        Sub sendMessage(messageType As String, message As String)
    End Interface

    ''' <summary>
    ''' An interface for a weather service.
    ''' </summary>
    Public Interface IWeatherService
        ''' <summary>
        ''' A function to get METAR data.
        ''' </summary>
        ''' <param name="ICAO">The ICAO code of the relevant airport.</param>
        Function getMETAR(ICAO As String) As String

        ''' <summary>
        ''' A function to get TAF data.
        ''' </summary>
        ''' <param name="ICAO">The ICAO code of the relevant airport.</param>
        Function getTAF(ICAO As String) As String
    End Interface

    ''' <summary>
    ''' Running is the first member, so it has the value 0 and is what an unassigned serviceStatus
    ''' holds. Reordering the members changes their numeric values.
    ''' </summary>
    Public Enum serviceStatus
        Running
        Idle
        Warning
        ''' <summary>
        ''' The brackets are needed because Error is a Visual Basic keyword.
        ''' </summary>
        [Error]
    End Enum

    ''' <summary>
    ''' Dim inside a Structure declares public fields. A new instance holds Nothing in every String.
    ''' </summary>
    Public Structure onlineData
        Dim callsign As String
        Dim origin As String
        Dim destination As String
        Dim route As String
        Dim rmk As String
        Dim ETA As String

    End Structure

    ''' <summary>
    ''' A position report
    ''' </summary>
    Public Structure positionReport
        ''' <summary>
        ''' The latitude of the aircraft.
        ''' </summary>
        Dim Latitude As Double
        ''' <summary>
        ''' The longitude of the aircraft.
        ''' </summary>
        Dim Longitude As Double
        ''' <summary>
        ''' The altitude of the aircraft. 
        ''' </summary>
        Dim Altitude As Integer
        ''' <summary>
        ''' The speed of the aircraft. 
        ''' </summary>
        Dim Speed As Integer
    End Structure

    ''' <summary>
    ''' A structure to hold ATIS data from online services.
    ''' </summary>
    Public Structure onlineATIS
        ''' <summary>
        ''' The position of the ATIS station.
        ''' </summary>
        Dim position As String
        ''' <summary>
        ''' The frequency of the ATIS station.
        ''' </summary>
        Dim frequency As String
        ''' <summary>
        ''' The ATIS text data.
        ''' </summary>
        Dim text As String
    End Structure

    ''' <summary>
    ''' A new DATIS has result OK, because OK is 0, and message Nothing. Set result explicitly
    ''' whenever a lookup fails.
    ''' </summary>
    Public Structure DATIS
        Public message As String
        Public result As ATISResult

        ''' <summary>
        ''' This enum is nested, so code outside the structure refers to it as DATIS.ATISResult.
        ''' </summary>
        Public Enum ATISResult
            OK
            STATION_NOT_FOUND
            [ERROR]
        End Enum
    End Structure
End Namespace
