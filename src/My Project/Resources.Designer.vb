Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the project's resources in My Project/Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("MivaLia._3.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The picture box image. Resources/nistident_cent_vec_11.png is a blank placeholder.
        ''' </summary>
        Friend ReadOnly Property nistident_cent_vec_11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nistident_cent_vec_11"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
