' Typed access to the strings of Resources.resx, as My.Resources.strNNNN.
Namespace My.Resources
    Friend Module Resources
        Private _resourceManager As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager As Global.System.Resources.ResourceManager
            Get
                If _resourceManager Is Nothing Then _resourceManager = New Global.System.Resources.ResourceManager("Incidencias.Resources", GetType(Resources).Assembly)
                Return _resourceManager
            End Get
        End Property

        Friend ReadOnly Property str146 As String
            Get
                Return ResourceManager.GetString("str146")
            End Get
        End Property
        Friend ReadOnly Property str149 As String
            Get
                Return ResourceManager.GetString("str149")
            End Get
        End Property
        Friend ReadOnly Property str242 As String
            Get
                Return ResourceManager.GetString("str242")
            End Get
        End Property
        Friend ReadOnly Property str273 As String
            Get
                Return ResourceManager.GetString("str273")
            End Get
        End Property
        Friend ReadOnly Property str334 As String
            Get
                Return ResourceManager.GetString("str334")
            End Get
        End Property
        Friend ReadOnly Property str345 As String
            Get
                Return ResourceManager.GetString("str345")
            End Get
        End Property
        Friend ReadOnly Property str356 As String
            Get
                Return ResourceManager.GetString("str356")
            End Get
        End Property
        Friend ReadOnly Property str377 As String
            Get
                Return ResourceManager.GetString("str377")
            End Get
        End Property
        Friend ReadOnly Property str454 As String
            Get
                Return ResourceManager.GetString("str454")
            End Get
        End Property
        Friend ReadOnly Property str515 As String
            Get
                Return ResourceManager.GetString("str515")
            End Get
        End Property
        Friend ReadOnly Property str622 As String
            Get
                Return ResourceManager.GetString("str622")
            End Get
        End Property
        Friend ReadOnly Property str625 As String
            Get
                Return ResourceManager.GetString("str625")
            End Get
        End Property
        Friend ReadOnly Property str634 As String
            Get
                Return ResourceManager.GetString("str634")
            End Get
        End Property
        Friend ReadOnly Property str918 As String
            Get
                Return ResourceManager.GetString("str918")
            End Get
        End Property
        Friend ReadOnly Property str966 As String
            Get
                Return ResourceManager.GetString("str966")
            End Get
        End Property
        Friend ReadOnly Property str977 As String
            Get
                Return ResourceManager.GetString("str977")
            End Get
        End Property
        Friend ReadOnly Property str980 As String
            Get
                Return ResourceManager.GetString("str980")
            End Get
        End Property
        Friend ReadOnly Property str989 As String
            Get
                Return ResourceManager.GetString("str989")
            End Get
        End Property
        Friend ReadOnly Property str992 As String
            Get
                Return ResourceManager.GetString("str992")
            End Get
        End Property
        Friend ReadOnly Property str2133 As String
            Get
                Return ResourceManager.GetString("str2133")
            End Get
        End Property
        Friend ReadOnly Property str2142 As String
            Get
                Return ResourceManager.GetString("str2142")
            End Get
        End Property
        Friend ReadOnly Property str2153 As String
            Get
                Return ResourceManager.GetString("str2153")
            End Get
        End Property
        Friend ReadOnly Property str2158 As String
            Get
                Return ResourceManager.GetString("str2158")
            End Get
        End Property
        Friend ReadOnly Property str2238 As String
            Get
                Return ResourceManager.GetString("str2238")
            End Get
        End Property
        Friend ReadOnly Property str2245 As String
            Get
                Return ResourceManager.GetString("str2245")
            End Get
        End Property
        Friend ReadOnly Property str2268 As String
            Get
                Return ResourceManager.GetString("str2268")
            End Get
        End Property
        Friend ReadOnly Property str2355 As String
            Get
                Return ResourceManager.GetString("str2355")
            End Get
        End Property
        Friend ReadOnly Property str2372 As String
            Get
                Return ResourceManager.GetString("str2372")
            End Get
        End Property
        Friend ReadOnly Property str2375 As String
            Get
                Return ResourceManager.GetString("str2375")
            End Get
        End Property
        Friend ReadOnly Property str2386 As String
            Get
                Return ResourceManager.GetString("str2386")
            End Get
        End Property
        Friend ReadOnly Property str3698 As String
            Get
                Return ResourceManager.GetString("str3698")
            End Get
        End Property
        Friend ReadOnly Property str3719 As String
            Get
                Return ResourceManager.GetString("str3719")
            End Get
        End Property
        Friend ReadOnly Property str3784 As String
            Get
                Return ResourceManager.GetString("str3784")
            End Get
        End Property
        Friend ReadOnly Property str3807 As String
            Get
                Return ResourceManager.GetString("str3807")
            End Get
        End Property
        Friend ReadOnly Property str3818 As String
            Get
                Return ResourceManager.GetString("str3818")
            End Get
        End Property
        Friend ReadOnly Property str3827 As String
            Get
                Return ResourceManager.GetString("str3827")
            End Get
        End Property
        Friend ReadOnly Property str3850 As String
            Get
                Return ResourceManager.GetString("str3850")
            End Get
        End Property
        Friend ReadOnly Property str3871 As String
            Get
                Return ResourceManager.GetString("str3871")
            End Get
        End Property
        Friend ReadOnly Property str3906 As String
            Get
                Return ResourceManager.GetString("str3906")
            End Get
        End Property
        Friend ReadOnly Property str3917 As String
            Get
                Return ResourceManager.GetString("str3917")
            End Get
        End Property
        Friend ReadOnly Property str3946 As String
            Get
                Return ResourceManager.GetString("str3946")
            End Get
        End Property
        Friend ReadOnly Property str3969 As String
            Get
                Return ResourceManager.GetString("str3969")
            End Get
        End Property
        Friend ReadOnly Property str3980 As String
            Get
                Return ResourceManager.GetString("str3980")
            End Get
        End Property
        Friend ReadOnly Property str4009 As String
            Get
                Return ResourceManager.GetString("str4009")
            End Get
        End Property
        Friend ReadOnly Property str4032 As String
            Get
                Return ResourceManager.GetString("str4032")
            End Get
        End Property
        Friend ReadOnly Property str4043 As String
            Get
                Return ResourceManager.GetString("str4043")
            End Get
        End Property
        Friend ReadOnly Property str4072 As String
            Get
                Return ResourceManager.GetString("str4072")
            End Get
        End Property
        Friend ReadOnly Property str4095 As String
            Get
                Return ResourceManager.GetString("str4095")
            End Get
        End Property
        Friend ReadOnly Property str4294 As String
            Get
                Return ResourceManager.GetString("str4294")
            End Get
        End Property
        Friend ReadOnly Property str4775 As String
            Get
                Return ResourceManager.GetString("str4775")
            End Get
        End Property
        Friend ReadOnly Property str4661 As String
            Get
                Return ResourceManager.GetString("str4661")
            End Get
        End Property
        Friend ReadOnly Property str4666 As String
            Get
                Return ResourceManager.GetString("str4666")
            End Get
        End Property
        Friend ReadOnly Property str4794 As String
            Get
                Return ResourceManager.GetString("str4794")
            End Get
        End Property
        Friend ReadOnly Property str4811 As String
            Get
                Return ResourceManager.GetString("str4811")
            End Get
        End Property
        Friend ReadOnly Property str4890 As String
            Get
                Return ResourceManager.GetString("str4890")
            End Get
        End Property
        Friend ReadOnly Property str4893 As String
            Get
                Return ResourceManager.GetString("str4893")
            End Get
        End Property
        Friend ReadOnly Property str4914 As String
            Get
                Return ResourceManager.GetString("str4914")
            End Get
        End Property
        Friend ReadOnly Property str4931 As String
            Get
                Return ResourceManager.GetString("str4931")
            End Get
        End Property
        Friend ReadOnly Property str4986 As String
            Get
                Return ResourceManager.GetString("str4986")
            End Get
        End Property
    End Module
End Namespace
