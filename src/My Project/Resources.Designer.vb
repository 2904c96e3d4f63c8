Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The project's images, read from Mivilio.Resources (My Project\Resources.resx).
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Mivilio.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>The "in range" light of PB_G1 and PB_G2.</summary>
        Friend ReadOnly Property GB() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GB"), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>The "out of range" light of PB_R1 and PB_R2.</summary>
        Friend ReadOnly Property RB() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RB"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
