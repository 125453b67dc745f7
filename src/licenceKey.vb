''' <summary>
''' Groups a licence type, licence number, validity flag and comment text, all four set at once
''' through its constructor.
''' </summary>
Public structure licenceKey
	Dim licenceType As Class_RegistryManager.LicenceType
	Dim licenceNumber As Long
    Dim licenceValid As Boolean
	Dim liComments As String
    Public Sub New(ByVal liType as Class_RegistryManager.LicenceType, ByVal LicKey as long, ByVal liValid as Boolean, ByVal liCom As String)
		licenceType = liType
		licenceNumber = LicKey
		licenceValid = liValid
		liComments = liCom
	End sub
End structure
