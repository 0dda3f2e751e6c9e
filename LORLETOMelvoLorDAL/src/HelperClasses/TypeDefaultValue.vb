Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace HelperClasses
	''' <summary>
	''' Class which is used to obtain a type's default value.
	''' </summary>
    <Serializable()> _
    Public Class TypeDefaultValue
        Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue

		''' <summary>
		''' CTor
		''' </summary>
		Public Sub New()
        End Sub


		''' <summary>
		''' Creates the specified default value type
		''' </summary>
		''' <param name="defaultValueType">Type of the default value.</param>
		''' <returns>The default value instance</returns>
        Public Function DefaultValue(ByVal defaultValueType As System.Type) As Object Implements SD.LLBLGen.Pro.ORMSupportClasses.ITypeDefaultValue.DefaultValue
            ' An instance wrapper so the shared logic can be reached through ITypeDefaultValue.
            Return TypeDefaultValue.GetDefaultValue(defaultValueType)
        End Function


		''' <summary>
		''' Creates the specified default value type
		''' </summary>
		''' <param name="defaultValueType">Type of the default value.</param>
		''' <returns>The default value instance</returns>
        Public Shared Function GetDefaultValue(ByVal defaultValueType As Type) As Object
            Dim toReturn As Object = Nothing
            ' Returns a zero-like value per type code. Types not listed, such as Char, SByte and
            ' the unsigned integers, yield Nothing.
            Select Case Type.GetTypeCode(defaultValueType)
                Case TypeCode.Boolean
                    toReturn = False
                Case TypeCode.Byte
                    toReturn = CByte(0)
                Case TypeCode.DateTime
                    ' DateTime has no zero, so its smallest representable value is returned.
                    toReturn = Date.MinValue
                Case TypeCode.Decimal
                    toReturn = 0.0D
                Case TypeCode.Double
                    toReturn = CDbl(0)
                Case TypeCode.Int16
                    toReturn = CShort(0)
                Case TypeCode.Int32
                    toReturn = CInt(0)
                Case TypeCode.Int64
                    toReturn = CLng(0)
                Case TypeCode.Object
                    ' Object types are matched by full name. Only byte arrays and Guid get a
                    ' value, and every other object type yields Nothing.
                    Select Case defaultValueType.UnderlyingSystemType.FullName
                        Case "System.Byte[]"
                            ' A new empty array is created on each call, so callers never share
                            ' one instance.
                            toReturn = New Byte() {}
                        Case "System.Guid"
                            toReturn = System.Guid.Empty
                    End Select
                Case TypeCode.String
                    toReturn = String.Empty
                Case TypeCode.Single
                    toReturn = CSng(0)
            End Select

            Return toReturn
        End Function
    End Class
End Namespace
