Namespace My.Resources

    ''' <summary>
    ''' The window's pictures: blank placeholder PNGs in Resources\, embedded in the program.
    ''' </summary>
    Friend Module Resources

        Private Function Picture(name As String) As Bitmap
            Return New Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("LED_ATM." & name & ".png"))
        End Function

        Friend ReadOnly Property S_logo As Bitmap
            Get
                Return Picture("S_logo")
            End Get
        End Property

        Friend ReadOnly Property logo_small As Bitmap
            Get
                Return Picture("logo_small")
            End Get
        End Property

        Friend ReadOnly Property led_off As Bitmap
            Get
                Return Picture("led_off")
            End Get
        End Property

        Friend ReadOnly Property led_on As Bitmap
            Get
                Return Picture("led_on")
            End Get
        End Property

        Friend ReadOnly Property ico_refresh As Bitmap
            Get
                Return Picture("ico_refresh")
            End Get
        End Property

        Friend ReadOnly Property ico_empty As Bitmap
            Get
                Return Picture("ico_empty")
            End Get
        End Property

    End Module

End Namespace
