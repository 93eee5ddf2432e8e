''' <summary>
''' Starts the LOS SOAP stand-in on a free loopback port with a small league whose results are worked out by hand
''' in the tests, and stops it afterwards.
''' </summary>
Public Class LeagueServer
    Implements IDisposable

    ''' <summary>
    ''' Address of the first endpoint, built from the free port; Channel, Binding's callers and
    ''' every test in ServiceTests reach the service here, and the two other endpoints are derived
    ''' from or set beside it.
    ''' </summary>
    Public ReadOnly Url As String
    ''' <summary>
    ''' Hosts returned by Program.Start for the three addresses; Dispose closes each of them, so the
    ''' ports stay bound for the fixture's whole lifetime.
    ''' </summary>
    Private ReadOnly hosts As List(Of ServiceHost)

    ''' <summary>
    ''' Order matters: the working directory is set first, the league is written to a temporary
    ''' file, a free port is picked, the hosts start on it, and only then is the file deleted.
    ''' </summary>
    Public Sub New()
        ' 005's clsGamestrength writes its trace file "d:\egrep.txt" into the working directory: keep it beside the tests.
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ' Game events name players by jersey number of the side given by team (H home, A away),
        ' e.g. by="20" with team="A" in game 1 is Btwenty of away team 2; game 2 ends at 61:30,
        ' past 60:00, and game 4 is still live at 10:00.
        Dim league = <losData customerID="222">
                         <team id="1" short="AAA" long="Team A"/>
                         <team id="2" short="BBB" long="Team B"/>
                         <team id="3" short="CCC" long="Team C"/>
                         <player id="11" team="1" jersey="1" last="Agk" first="A" pos="GK"/>
                         <player id="110" team="1" jersey="10" last="Aten" first="A" pos="F"/>
                         <player id="111" team="1" jersey="11" last="Aeleven" first="A" pos="F"/>
                         <player id="21" team="2" jersey="1" last="Bgk" first="B" pos="GK"/>
                         <player id="220" team="2" jersey="20" last="Btwenty" first="B" pos="F"/>
                         <player id="31" team="3" jersey="1" last="Cgk" first="C" pos="GK"/>
                         <player id="330" team="3" jersey="30" last="Cthirty" first="C" pos="F"/>
                         <league id="167" season="2010" name="Test league">
                             <division id="1" name="Regular season"/>
                             <division id="2" name="Cup"/>
                             <encounter id="501" division="2" phase="SF" short="SF1" long="Cup A-B" teamA="1" teamB="2" bestOf="3"/>
                             <game id="1" division="1" day="1" date="2010-09-17T19:30:00" home="1" away="2" status="final" clock="60:00" gkHome="1" gkAway="1">
                                 <penalty t="10:00" team="A" by="20" min="2" type="HOOK"/>
                                 <goal t="11:00" team="H" by="10" a1="11" a2=""/>
                                 <penalty t="30:00" team="H" by="10" min="2" type="TRIP"/>
                                 <goal t="50:00" team="A" by="20" a1="" a2=""/>
                                 <goal t="55:00" team="H" by="11" a1="" a2=""/>
                                 <shots team="H" t="05:00 11:00 55:00"/>
                                 <shots team="A" t="50:00"/>
                             </game>
                             <game id="2" division="1" day="2" date="2010-09-24T19:30:00" home="2" away="3" status="final" clock="61:30" gkHome="1" gkAway="1">
                                 <goal t="61:30" team="A" by="30" a1="" a2=""/>
                             </game>
                             <game id="3" division="1" day="3" date="2010-10-01T19:30:00" home="3" away="1" status="final" clock="60:00" gkHome="1" gkAway="1">
                                 <goal t="05:00" team="H" by="30" a1="" a2=""/>
                                 <goal t="15:00" team="H" by="30" a1="" a2=""/>
                             </game>
                             <game id="4" division="1" day="4" date="2010-10-08T19:30:00" home="1" away="3" status="live" clock="10:00" gkHome="1" gkAway="1">
                                 <goal t="09:00" team="H" by="10" a1="" a2=""/>
                                 <shots team="H" t="09:00"/>
                             </game>
                             <game id="5" division="2" day="1" date="2010-09-21T19:00:00" home="1" away="2" encounter="501" status="final" clock="60:00" gkHome="1" gkAway="1">
                                 <goal t="10:00" team="A" by="20" a1="" a2=""/>
                             </game>
                         </league>
                     </losData>
        ' LeagueData.Load takes a path, so the XML literal goes through a temporary file rather
        ' than being handed over in memory.
        Dim file = IO.Path.GetTempFileName()
        league.Save(file)
        ' Binding to port 0 lets the operating system choose a free loopback port, which is read
        ' back and released so the service hosts can bind it.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Url = "http://localhost:" & port & "/LOSwebservice.svc"
        ' Form1's zennevik2EBELtest address, reached through a proxy on this port (see ServiceTests), and its local address of the table calls.
        hosts = LOSSoapService.Program.Start(LOSSoapService.LeagueData.Load(file), {Url, Url.Replace("/LOSwebservice", "/sytavio/webservice-test/LOSwebservice"), "http://localhost:52616/LOSwebservice.svc"})
        ' Load has already read the file when its result was passed to Start, so deleting it here
        ' leaves the running hosts unaffected.
        IO.File.Delete(file)
    End Sub

    ''' <summary>
    ''' BasicHttpBinding's default limit of 65536 bytes is raised so larger replies, such as whole
    ''' game lists and team tables, are accepted.
    ''' </summary>
    Public Function Binding() As BasicHttpBinding
        Return New BasicHttpBinding With {.MaxReceivedMessageSize = 10000000}
    End Function

    ''' <summary>
    ''' Every call builds a new factory on the first endpoint, so each test gets its own channel for
    ''' whatever service contract T it names.
    ''' </summary>
    Public Function Channel(Of T)() As T
        Return New ChannelFactory(Of T)(Binding(), New EndpointAddress(Url)).CreateChannel()
    End Function

    ''' <summary>
    ''' xUnit disposes a class fixture once, after all tests of the class, which shuts down every
    ''' host that the constructor started.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        hosts.ForEach(Sub(h) h.Close())
    End Sub
End Class
