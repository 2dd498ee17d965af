Imports System

Namespace Pop3

    ''' <summary>
    ''' Represents state of current connection.
    ''' </summary>
    Public Enum Pop3ConnectionStateEnum
        ''' <summary>
        ''' Connection have no state.
        ''' </summary>
        None = 0
        ''' <summary>
        ''' No connection to Pop3 server.
        ''' </summary>
        Disconnected = 1
        ''' <summary>
        ''' Connection to Pop3 server estabilished, user is not authorized.
        ''' </summary>
        Authorization = 2
        ''' <summary>
        ''' Connection to Pop3 server estabilished, user is authorized.
        ''' </summary>
        Connected = 3
        ''' <summary>
        ''' Connection is closing.
        ''' </summary>
        Closed = 4
    End Enum

    ''' <summary>
    ''' Delegate is used for tracing of communication between Pop3 client and server.
    ''' </summary>
    Public Delegate Sub TraceHandler(ByRef TraceText As String)

    ''' <summary>
    ''' Delegate is used for handling warnings during downloading messages from the server, 
    ''' for example is message can't be parsed correctly.
    ''' </summary>
    Public Delegate Sub WarningHandler(ByRef WarningText As String, ByRef Response As String)


End Namespace
