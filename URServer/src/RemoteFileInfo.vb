Imports System.IO
Imports System.ServiceModel

''' <summary>
''' File name, option and user ID travel as required SOAP headers, while the stream forms the
''' message body.
''' </summary>
<MessageContract()>
Public Class RemoteFileInfo
    Implements IDisposable
    <MessageHeader(MustUnderstand:=True)> Public FileName As String
    <MessageHeader(MustUnderstand:=True)> Public FileOption As String 'WRITE OR READ OR DEL
    <MessageHeader(MustUnderstand:=True)> Public UserId As String
    <MessageBodyMember(Order:=1)> Public FileByteStream As System.IO.Stream


    ''' <summary>
    ''' Closing and clearing the stream makes a second Dispose call do nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If FileByteStream IsNot Nothing Then
            FileByteStream.Close()
            FileByteStream = Nothing
        End If
    End Sub
End Class
