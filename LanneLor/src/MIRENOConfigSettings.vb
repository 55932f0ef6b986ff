Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports System.Text
Public Class MIRENOConfigSettings
      
      Public CameraDeviceID As Integer = 0
      Public CameraInputID As Integer = 0
      Public CameraResolutionID As Integer = 0
      Public CameraVideoWidth As Integer = 0
      Public CameraVideoHeight As Integer = 0
      Public CameraColorFormatID As Integer = 0
      Public Controller1Comm As String = "COM2"
      Public Controller2Comm As String = "COM1"
      Public ZAxisCpi As Integer = 6400
      Public FullSpeed As Single = 1.0 'inch/sec
      Public SlowSpeed As Single = 0.25 'inch/sec
      Public SeekSpeed As Single = 0.125
      Public DefaultJogSpeed As Single = 0.5
      Public NestClearance As Single = 3.0 'inch
      Public OpticsClearance As Single = 3.0 'inch
      Public RecipePath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Rework Data\Recipes"
      Public SavePlotPath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Rework Data\Plot Data"
      Public CaptureImagePath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Rework Data\Camera Images"
      Public LastRecipe As String = ""
      Public DefaultRecipe As String = ""
      Public OptionsPwd, RecipePwd, ManualCtlPwd As String
      Public AnalogVacuumSwitch As Boolean = False
      Public AirN2Solenoid As Boolean = False
      Public AnalogVacuumThreshold As Integer = 5000
      Public MType As MachineType = MachineType.A ' default machine type, SMD-32
      Public CameraAvailable As Boolean = True 'set to true if a camera was detected DURING INSTALL
      Public Zones As Integer = 2 'set the number of zones for the SMD32 Type; the maximum depends on the machine
      Public SpareTC As Boolean = True 'if true, use monitor thermocouple for nozzle recipe

      Public Sub New()
            Dim md5 As New MD5CryptoServiceProvider
            Me.OptionsPwd = Convert.ToBase64String(md5.ComputeHash(Encoding.Unicode.GetBytes("nopassword")))
            Me.RecipePwd = Convert.ToBase64String(md5.ComputeHash(Encoding.Unicode.GetBytes("nopassword")))
            Me.ManualCtlPwd = Convert.ToBase64String(md5.ComputeHash(Encoding.Unicode.GetBytes("nopassword")))
      End Sub

      Public Sub Save(ByVal fileName As String)
            Dim xml As XmlSerializer
            ' Write a New Xml File by passing the file name and type
            Dim writer As New System.IO.StreamWriter(fileName)

            xml = New XmlSerializer(GetType(MIRENOConfigSettings))
            xml.Serialize(writer, Me)
            writer.Close()
      End Sub


      Public Shared Function Load(ByVal fileName As String) As MIRENOConfigSettings
            Dim xml As New XmlSerializer(GetType(MIRENOConfigSettings))
            Dim result As MIRENOConfigSettings = Nothing

            ' Read existing file and deserialize its members to a new instance
            If System.IO.File.Exists(fileName) Then
                  Dim reader As New System.IO.FileStream(fileName, System.IO.FileMode.Open)
                  Try
                        result = CType(xml.Deserialize(reader), MIRENOConfigSettings)
                  Catch ex As Exception
                        Debug.WriteLine("Error opening config: " & ex.Message)  'debugging only
                  End Try

                  reader.Close()
                  Return result
            Else
                  result = New MIRENOConfigSettings()
                  result.Save(fileName)
                  Return result
            End If
      End Function

End Class
