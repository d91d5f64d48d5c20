''' <summary>
''' The start: hosts the services until Enter is pressed. Service1 has no host in FendarenURServer, so it is hosted
''' here at the same base address, with a basic HTTP binding as the security service has.
''' </summary>
Module Program

    Sub Main()
        Dim server As New FendarenURServer
        server.Run()
        Using service1Host As New ServiceModel.ServiceHost(GetType(Service1), New Uri(My.Settings.URBaseWebServiceAddress + "/Service1.svc"))
            service1Host.AddServiceEndpoint(GetType(IService1), New ServiceModel.BasicHttpBinding, "")
            service1Host.Open()
            Console.ReadLine()
        End Using
        server.StopService()
    End Sub

End Module
