''' <summary>
''' A telescope entry. The fields after m_aperture are derived by Form_BrasaRio when the telescope
''' is chosen.
''' </summary>
Public Class Class_Telescope
    Inherits Class_Optics
    Public m_aperture As Single
    Public m_oeffnungVerhaelt As Single
    Public m_maxOkBrennweite As Single
    Public m_minOkBrennweite As Single
    Public m_maxvergr As Single
    Public m_minvergr As Single
    Public m_trennRayleigh As Single
    Public m_trennDawes As Single
    Public m_limitMagnitude As Single
End Class
