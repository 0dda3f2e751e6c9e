Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Collection of DbColumns for resultsets. Used to determine order of columns in datareader. 
	''' </summary>
	<Serializable()> _
	Public Class ResultsetFields
		Inherits EntityFields
		Implements ISerializable
				
		''' <summary>
		''' amountFields fixes the number of slots. Each slot is then filled by index, in the order
		''' the data reader returns the columns.
		''' </summary>
		Public Sub New(ByVal amountFields As Integer)
			MyBase.New(amountFields, InheritanceInfoProviderSingleton.GetInstance(), Nothing)
		End Sub

		''' <summary></summary>
		''' <param name="info">Info for deserialization</param>
		''' <param name="context">streaming context</param>
		Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			' Reads back the count and list written by GetObjectData. The keys "_amountFields" and
			' "_fields" must match on both sides.
			MyBase.New(info.GetInt32("_amountFields"), InheritanceInfoProviderSingleton.GetInstance(), Nothing)
			Dim fieldsFromInfo As ArrayList = CType(info.GetValue("_fields", GetType(ArrayList)), ArrayList)
			Dim i As Integer
			For i = 0 To fieldsFromInfo.Count - 1
				' Fields are restored by position, so column order survives serialization.
				Me(i) = CType(fieldsFromInfo(i), IEntityField)
			Next 
		End Sub
		
		''' <summary>Gets the object data for the particular object instance, the passed instance</summary>
		''' <param name="info">Info to add data items to</param>
		''' <param name="context">streaming context</param>
		Public Overridable Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
			' The count is stored separately so the deserializing constructor can size the
			' collection before filling it.
			info.AddValue("_amountFields", Me.Count)
			Dim field As ArrayList = New ArrayList(Me.Count)
			Dim i As Integer
			For i = 0 To Me.Count - 1
				field.Add(Me(i))
			Next
			info.AddValue("_fields", field, GetType(ArrayList))
		End Sub
    End Class
End Namespace
