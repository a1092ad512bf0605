''' <summary>
''' The serial connection to the receiver. ZoekOntvanger tries each port name in turn and
''' SendCommand writes a command, then polls Received until the reply ends with CR.
''' </summary>
Public Class clsSerial

    Private objPoort As New IO.Ports.SerialPort
    Private strOntvangen As String = ""

    Public Function GetPortNames() As ArrayList
        Return New ArrayList(IO.Ports.SerialPort.GetPortNames())
    End Function

    ''' <summary>
    ''' Closes the port in use and opens the named one. A port that will not open leaves no port
    ''' open, so the search goes on with the next name.
    ''' </summary>
    Public Sub Initialise(ByVal strPoortnaam As String)
        Try
            If objPoort.IsOpen Then objPoort.Close()
            objPoort.PortName = strPoortnaam
            objPoort.Open()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Drops what was received before and sends the command ended by CR. Without an open port
    ''' nothing is sent.
    ''' </summary>
    Public Sub WriteData(ByVal strCommando As String)
        strOntvangen = ""
        If objPoort.IsOpen Then
            objPoort.DiscardInBuffer()
            objPoort.Write(strCommando & Chr(13))
        End If
    End Sub

    ''' <summary>
    ''' Everything that has arrived since the last WriteData. Only what is waiting is read, so
    ''' asking never blocks.
    ''' </summary>
    Public ReadOnly Property Received() As String
        Get
            If objPoort.IsOpen AndAlso objPoort.BytesToRead > 0 Then
                strOntvangen &= objPoort.ReadExisting()
            End If
            Return strOntvangen
        End Get
    End Property

End Class
