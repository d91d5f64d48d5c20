' Stands in for Microsoft.ServiceModel.Samples.GZipMessageEncodingBindingElement, the GZip message encoder of the WCF
' "Custom Message Encoder: Compression Encoder" sample (no package exists). Own code: gzip around the inner encoder.

''' <summary>
''' A message encoding element that gzips what the inner (e.g. binary) encoder writes and unzips before it reads.
''' </summary>
Public Class GZipMessageEncodingBindingElement
    Inherits MessageEncodingBindingElement

    Private ReadOnly innerBindingElement As MessageEncodingBindingElement

    Public Sub New(messageEncoderBindingElement As MessageEncodingBindingElement)
        innerBindingElement = messageEncoderBindingElement
    End Sub

    Public Overrides Property MessageVersion As System.ServiceModel.Channels.MessageVersion
        Get
            Return innerBindingElement.MessageVersion
        End Get
        Set(value As System.ServiceModel.Channels.MessageVersion)
            innerBindingElement.MessageVersion = value
        End Set
    End Property

    Public Overrides Function CreateMessageEncoderFactory() As MessageEncoderFactory
        Return New GZipMessageEncoderFactory(innerBindingElement.CreateMessageEncoderFactory())
    End Function

    Public Overrides Function Clone() As BindingElement
        Return New GZipMessageEncodingBindingElement(CType(innerBindingElement.Clone(), MessageEncodingBindingElement))
    End Function

    Public Overrides Function GetProperty(Of T As Class)(context As BindingContext) As T
        If GetType(T) Is GetType(XmlDictionaryReaderQuotas) Then Return innerBindingElement.GetProperty(Of T)(context)
        Return MyBase.GetProperty(Of T)(context)
    End Function

    Public Overrides Function BuildChannelFactory(Of TChannel)(context As BindingContext) As IChannelFactory(Of TChannel)
        context.BindingParameters.Add(Me)
        Return context.BuildInnerChannelFactory(Of TChannel)()
    End Function

    Public Overrides Function BuildChannelListener(Of TChannel As {Class, IChannel})(context As BindingContext) As IChannelListener(Of TChannel)
        context.BindingParameters.Add(Me)
        Return context.BuildInnerChannelListener(Of TChannel)()
    End Function

    Public Overrides Function CanBuildChannelListener(Of TChannel As {Class, IChannel})(context As BindingContext) As Boolean
        context.BindingParameters.Add(Me)
        Return context.CanBuildInnerChannelListener(Of TChannel)()
    End Function
End Class

Friend Class GZipMessageEncoderFactory
    Inherits MessageEncoderFactory

    Private ReadOnly gzipEncoder As MessageEncoder

    Public Sub New(innerFactory As MessageEncoderFactory)
        gzipEncoder = New GZipMessageEncoder(innerFactory.Encoder)
    End Sub

    Public Overrides ReadOnly Property Encoder As MessageEncoder
        Get
            Return gzipEncoder
        End Get
    End Property

    Public Overrides ReadOnly Property MessageVersion As System.ServiceModel.Channels.MessageVersion
        Get
            Return gzipEncoder.MessageVersion
        End Get
    End Property
End Class

Friend Class GZipMessageEncoder
    Inherits MessageEncoder

    Private Const GZipContentType As String = "application/x-gzip"
    Private ReadOnly innerEncoder As MessageEncoder

    Public Sub New(messageEncoder As MessageEncoder)
        innerEncoder = messageEncoder
    End Sub

    Public Overrides ReadOnly Property ContentType As String
        Get
            Return GZipContentType
        End Get
    End Property

    Public Overrides ReadOnly Property MediaType As String
        Get
            Return GZipContentType
        End Get
    End Property

    Public Overrides ReadOnly Property MessageVersion As System.ServiceModel.Channels.MessageVersion
        Get
            Return innerEncoder.MessageVersion
        End Get
    End Property

    Public Overrides Function IsContentTypeSupported(contentType As String) As Boolean
        Return contentType IsNot Nothing AndAlso contentType.StartsWith(GZipContentType, StringComparison.OrdinalIgnoreCase)
    End Function

    ' Both buffered members go through the inner encoder's streamed ones: Mono's binary encoder has no buffered ones.
    Public Overrides Function ReadMessage(buffer As ArraySegment(Of Byte), bufferManager As BufferManager, contentType As String) As Message
        ' The incoming buffer is never handed back to bufferManager here, whereas the SDK sample's
        ' buffered ReadMessage returns it once it has decompressed it.
        Return ReadMessage(New MemoryStream(buffer.Array, buffer.Offset, buffer.Count), 65536, contentType)
    End Function

    Public Overrides Function ReadMessage(stream As Stream, maxSizeOfHeaders As Integer, contentType As String) As Message
        Dim message = innerEncoder.ReadMessage(New GZipStream(stream, CompressionMode.Decompress, True), maxSizeOfHeaders)
        message.Properties.Encoder = Me
        Return message
    End Function

    Public Overrides Function WriteMessage(message As Message, maxMessageSize As Integer, bufferManager As BufferManager, messageOffset As Integer) As ArraySegment(Of Byte)
        Dim zipped As New MemoryStream()
        WriteMessage(message, zipped)
        ' maxMessageSize is ignored here, so a message of any size is written. The sample passes
        ' it to the inner encoder's buffered WriteMessage, which throws QuotaExceededException for
        ' a larger message.
        Dim bytes = bufferManager.TakeBuffer(messageOffset + CInt(zipped.Length))
        Array.Copy(zipped.GetBuffer(), 0, bytes, messageOffset, CInt(zipped.Length))
        Return New ArraySegment(Of Byte)(bytes, messageOffset, CInt(zipped.Length))
    End Function

    Public Overrides Sub WriteMessage(message As Message, stream As Stream)
        Using zip As New GZipStream(stream, CompressionMode.Compress, True)
            innerEncoder.WriteMessage(message, zip)
        End Using
        stream.Flush()
    End Sub
End Class
