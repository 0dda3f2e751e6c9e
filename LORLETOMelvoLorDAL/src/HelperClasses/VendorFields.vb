Option Strict Off
Option Explicit On

Namespace HelperClasses
	''' <summary>Field Creation Class for entity Vendor</summary>
	Public Class VendorFields
		''' <summary>Creates a new VendorFields class</summary>
		Public Sub New()
		End Sub

		''' <summary>Generates and returns new EntityField object which maps on field CntId in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property CntId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This CntId is built from VendorFieldIndex. In a query that also uses
				' UserFields.CntId or VendorCreditMemoFields.CntId, the names match but each
				' refers to a different table.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.CntId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrVendorId in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrVendorId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrVendorId and CntId are distinct fields. A filter written against one does not
				' test values held in the other.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrVendorId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrCompanyNameEn in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrCompanyNameEn() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The company name is split over StrCompanyNameEn and StrCompanyNameAr. A name
				' search must test every one of these fields it should cover.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrCompanyNameEn)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrCompanyNameAr in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrCompanyNameAr() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrCompanyNameAr)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrExpenseAccountId in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrExpenseAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrExpenseAccountId, StrAccountNoWithVendor and StrAccountId are three separate
				' indexes. Changing a filter from one to another changes which column is compared.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrExpenseAccountId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrAccountNoWithVendor in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrAccountNoWithVendor() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This field is separate from StrAccountId and StrExpenseAccountId, and nothing
				' here keeps their values related.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrAccountNoWithVendor)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrContactName in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrContactName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrContactName)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrContactTitle in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrContactTitle() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrContactTitle)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrAddress in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrAddress() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrAddress)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrCounty in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrCounty() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' StrCounty and StrCountry differ by one letter but map to different indexes.
				' Check the name when adding a filter or sort on either.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrCounty)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrCity in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrCity() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrCity)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrState in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrState() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrState)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrZip in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrZip() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrZip)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrCountry in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrCountry() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This is the StrCountry field, not StrCounty just above.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrCountry)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrPhone in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrPhone() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrPhone)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrFax in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrFax() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrFax)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrEmail in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrEmail() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrEmail)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field MemWebSite in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property MemWebSite() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The prefix differs from the Str fields, but the call takes the same form. The
				' value type used in comparisons comes from the mapping behind the index, not from
				' this property.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.MemWebSite)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrVendorType in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrVendorType() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrVendorType)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrVendorGroup in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrVendorGroup() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrVendorGroup)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrVendorRegion in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrVendorRegion() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrVendorRegion)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrAltContact in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrAltContact() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrAltContact)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrNotes in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrNotes() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrNotes)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrDirections in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrDirections() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrDirections)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrTerms in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrTerms() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrTerms)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DblCreditLimit in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DblCreditLimit() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The property returns an untyped EntityField. Any value compared against it must
				' fit the column type mapped for VendorFieldIndex.DblCreditLimit.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.DblCreditLimit)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrShipVia in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrShipVia() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrShipVia)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrSpecialize in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrSpecialize() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrSpecialize)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrManager in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrManager() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrManager)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrCurrencyId in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrCurrencyId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrCurrencyId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrAccountId in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrAccountId() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrAccountId)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DecOpeningBalance in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DecOpeningBalance() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' DecOpeningBalance and DtmOpeningBalanceDate are separate fields. Selecting or
				' filtering on one does not bring in the other.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.DecOpeningBalance)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DtmOpeningBalanceDate in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DtmOpeningBalanceDate() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.DtmOpeningBalanceDate)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field BlnAllocated in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property BlnAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' BlnAllocated and DecAmountAllocated are separate columns, and nothing here keeps
				' them in step. A condition on the flag says nothing about the amount.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.BlnAllocated)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DecAmountAllocated in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DecAmountAllocated() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.DecAmountAllocated)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field SintRecVer in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property SintRecVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' The same trailing names appear in UserFields and VendorCreditMemoFields:
				' SintRecVer, DtmDateEntered, StrUserName, StrTerminalName and StrVer. In a joined
				' query, take each one from the class of the table it belongs to.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.SintRecVer)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field DtmDateEntered in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property DtmDateEntered() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.DtmDateEntered)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrUserName in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrUserName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This is the Vendor table's own StrUserName column. Nothing in this class relates
				' it to UserFields.StrUserName.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrUserName)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrTerminalName in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrTerminalName() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' This index is separate from UserFields.StrTerminalName, so sorting or grouping
				' on it uses the Vendor table's column only.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrTerminalName)
			End Get
		End Property

		''' <summary>Generates and returns new EntityField object which maps on field StrVer in table 'Vendor'.</summary>
		''' <returns>Newly created EntityField object.</returns>
		Public Shared ReadOnly Property StrVer() As SD.LLBLGen.Pro.ORMSupportClasses.EntityField
			Get
				' A new Vendor column needs a VendorFieldIndex member as well as a property of
				' this form. The property cannot add the index itself.
				Return FactoryClasses.EntityFieldFactory.Create(VendorFieldIndex.StrVer)
			End Get
		End Property


	End Class
End Namespace
