' ASSoilデータ用のクラス定義


<Serializable> <System.Xml.Serialization.XmlRoot("ASSoilData", Namespace:="http://example.com/ASSoilData")> Public Class ASSoilData

    ''' <summary>
    ''' SchemaVersion is written as an attribute on the root element rather than as a child element.
    ''' If a document leaves it out, the value "1.0" from the initializer stays, because the
    ''' serializer only sets members that appear in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute("schemaVersion")> Public Property SchemaVersion As String = "1.0"
    <System.Xml.Serialization.XmlElement("Project")> Public Property Project As New ProjectInfo()
    ''' <summary>
    ''' Serializes as a Datasets wrapper holding one Dataset element per item. The drop handler
    ''' reads only the first entry of this list.
    ''' </summary>
    <System.Xml.Serialization.XmlArray("Datasets")> <System.Xml.Serialization.XmlArrayItem("Dataset")> Public Property Datasets As New List(Of SoilDataset)

End Class


''' <summary>
''' Each string defaults to an empty string, so a missing element reads back as "" rather than
''' Nothing.
''' </summary>
<Serializable> Public Class ProjectInfo
    <System.Xml.Serialization.XmlElement("ProjectName")> Public Property ProjectName As String = ""
    <System.Xml.Serialization.XmlElement("ProjectId")> Public Property ProjectId As String = ""
    <System.Xml.Serialization.XmlElement("Author")> Public Property Author As String = ""
End Class

<Serializable> Public Class SoilDataset
    ''' <summary>
    ''' When the Name element is absent, the fixed Japanese label from the initializer is kept.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("Name")> Public Property Name As String = "データセット1"
    <System.Xml.Serialization.XmlArray("Samples")> <System.Xml.Serialization.XmlArrayItem("Sample")> Public Property Samples As New List(Of Sample)
End Class

''' <summary>
''' One soil layer. The Double? and Integer? properties stay Nothing when their element is absent,
''' and ToString on an empty nullable gives "", so such cells reach the grid blank.
''' </summary>
<Serializable> Public Class Sample
    <System.Xml.Serialization.XmlElement("SampleID")> Public Property SampleID As String = ""
    ''' <summary>
    ''' ElevationTop is a plain Double, so a missing element leaves 0.0, which reads the same as a
    ''' real zero elevation.
    ''' </summary>
    <System.Xml.Serialization.XmlElement("ElevationTop")> Public Property ElevationTop As Double = 0.0
    <System.Xml.Serialization.XmlElement("SoilType")> Public Property SoilType As String = ""
    <System.Xml.Serialization.XmlElement("UnitWeight_Wet")> Public Property UnitWeight_Wet As Double?
    <System.Xml.Serialization.XmlElement("UnitWeight_Saturated")> Public Property UnitWeight_Saturated As Double?
    <System.Xml.Serialization.XmlElement("Cohesion_Co")> Public Property Cohesion_Co As Double?
    <System.Xml.Serialization.XmlElement("Cohesion_Gradient_K")> Public Property Cohesion_Gradient_K As Double?
    <System.Xml.Serialization.XmlElement("Cohesion_ReferenceElevation")> Public Property Cohesion_ReferenceElevation As Double?
    <System.Xml.Serialization.XmlElement("FrictionAngle")> Public Property FrictionAngle As Double?
    <System.Xml.Serialization.XmlElement("SideFriction")> Public Property SideFriction As String = ""
    <System.Xml.Serialization.XmlElement("Kh_CalcMethod")> Public Property Kh_CalcMethod As String = ""
    <System.Xml.Serialization.XmlElement("Nvalue")> Public Property Nvalue As Integer?
    <System.Xml.Serialization.XmlElement("Kh")> Public Property Kh As Double?
    <System.Xml.Serialization.XmlElement("E0")> Public Property E0 As Double?
    <System.Xml.Serialization.XmlElement("Remarks")> Public Property Remarks As String = ""
End Class
