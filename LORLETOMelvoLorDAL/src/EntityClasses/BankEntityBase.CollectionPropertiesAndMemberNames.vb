Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses


Namespace EntityClasses

	''' <summary>
	''' Partial Entity Class for the Bank Entity. 
	''' </summary>
	Partial Public MustInherit Class BankEntityBase
		Inherits CommonEntityBase

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Clears the cached currencies only when the flag changes from True to False and
				' the collection already exists. Setting False on a collection that was never
				' created, or setting True, leaves the collection untouched. Setting True does not
				' load anything.
				If _alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (_currencyCollectionViaEmployeeReceiptVoucher IsNot Nothing) Then
					' The collection object is emptied, not replaced, so any reference to it
					' already handed out now sees it empty too.
					_currencyCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				' The flag is stored only after the clear, so the check above still sees the old
				' value. Swapping the two steps would mean the clear never runs.
				_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'CurrencyCollectionViaMiscellaneousRevenue' using a relation via a collection</summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaMiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Get
				' The argument is fixed at False here; any other value is reachable only by
				' calling GetMultiCurrencyCollectionViaMiscellaneousRevenue directly.
				Return GetMultiCurrencyCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'CurrencyCollectionViaMiscellaneousRevenue' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchCurrencyCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				' Only stores the value. Changing this flag neither clears nor reloads the
				' collection, unlike the AlreadyFetched setter.
				_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedCurrencyCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				' Same rule as above: only a True-to-False change empties an existing collection,
				' and the same object is kept.
				If _alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (_currencyCollectionViaMiscellaneousRevenue IsNot Nothing) Then
					_currencyCollectionViaMiscellaneousRevenue.Clear()
				End If
				' Must stay after the clear above; assigning first would make the old-value check
				' always fail.
				_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'CurrencyCollectionViaCustomerReceiptVoucher' using a relation via a collection</summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CurrencyCollection
			Get
				' Passes False, as every collection property in this class does; a caller wanting
				' a different argument must call the GetMulti method itself.
				Return GetMultiCurrencyCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'CurrencyCollectionViaCustomerReceiptVoucher' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchCurrencyCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only stores the value; nothing is cleared or reloaded when it changes.
				_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Only a True-to-False change empties the collection, and only if it is not
				' Nothing; it is kept and emptied, not replaced.
				If _alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_currencyCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
					_currencyCollectionViaCustomerReceiptVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'CustomerCollectionViaCustomerReceiptVoucher' using a relation via a collection</summary>
		Public Overridable ReadOnly Property CustomerCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.CustomerCollection
			Get
				' Same fixed False argument; the property has no setter, so callers cannot swap
				' the collection through it.
				Return GetMultiCustomerCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'CustomerCollectionViaCustomerReceiptVoucher' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchCustomerCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCustomerCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedCustomerCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Clears the cached customers only on a True-to-False change of an existing
				' collection; every other combination only stores the value.
				If _alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_customerCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
					_customerCollectionViaCustomerReceiptVoucher.Clear()
				End If
				_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'EmployeeCollectionViaEmployeeReceiptVoucher' using a relation via a collection</summary>
		Public Overridable ReadOnly Property EmployeeCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeeCollection
			Get
				' Same fixed False argument as the other collection properties.
				Return GetMultiEmployeeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'EmployeeCollectionViaEmployeeReceiptVoucher' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule for the cached employees; a collection that is still
				' Nothing is skipped without error.
				If _alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (_employeeCollectionViaEmployeeReceiptVoucher IsNot Nothing) Then
					_employeeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'EmployeePurposeCollectionViaEmployeeReceiptVoucher' using a relation via a collection</summary>
		Public Overridable ReadOnly Property EmployeePurposeCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.EmployeePurposeCollection
			Get
				' Same fixed False argument as the other collection properties.
				Return GetMultiEmployeePurposeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'EmployeePurposeCollectionViaEmployeeReceiptVoucher' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule for the cached employee purposes; the null check guards
				' the case where no collection was ever created.
				If _alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (_employeePurposeCollectionViaEmployeeReceiptVoucher IsNot Nothing) Then
					_employeePurposeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'PaymentTypeCollectionViaVendorReceiptVoucher' using a relation via a collection</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaVendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				' Same fixed False argument; this and the other PaymentType properties each call
				' their own GetMulti method.
				Return GetMultiPaymentTypeCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'PaymentTypeCollectionViaVendorReceiptVoucher' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule for payment types reached through vendor receipt
				' vouchers; this collection is separate from the four other payment type
				' collections, so clearing it leaves them as they are.
				If _alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso (_paymentTypeCollectionViaVendorReceiptVoucher IsNot Nothing) Then
					_paymentTypeCollectionViaVendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'PaymentTypeCollectionViaVendorPaymentVoucher' using a relation via a collection</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'PaymentTypeCollectionViaVendorPaymentVoucher' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule for payment types reached through vendor payment
				' vouchers; only this one collection is emptied.
				If _alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (_paymentTypeCollectionViaVendorPaymentVoucher IsNot Nothing) Then
					_paymentTypeCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'PaymentTypeCollectionViaMiscellaneousRevenue' using a relation via a collection</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaMiscellaneousRevenue() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaMiscellaneousRevenue(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'PaymentTypeCollectionViaMiscellaneousRevenue' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule for payment types reached through miscellaneous revenue;
				' only this one collection is emptied.
				If _alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue AndAlso Not value AndAlso (_paymentTypeCollectionViaMiscellaneousRevenue IsNot Nothing) Then
					_paymentTypeCollectionViaMiscellaneousRevenue.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'PaymentTypeCollectionViaCustomerReceiptVoucher' using a relation via a collection</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaCustomerReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaCustomerReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'PaymentTypeCollectionViaCustomerReceiptVoucher' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule for payment types reached through customer receipt
				' vouchers; only this one collection is emptied.
				If _alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher AndAlso Not value AndAlso (_paymentTypeCollectionViaCustomerReceiptVoucher IsNot Nothing) Then
					_paymentTypeCollectionViaCustomerReceiptVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'PaymentTypeCollectionViaEmployeeReceiptVoucher' using a relation via a collection</summary>
		Public Overridable ReadOnly Property PaymentTypeCollectionViaEmployeeReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.PaymentTypeCollection
			Get
				Return GetMultiPaymentTypeCollectionViaEmployeeReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'PaymentTypeCollectionViaEmployeeReceiptVoucher' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule for payment types reached through employee receipt
				' vouchers; only this one collection is emptied.
				If _alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher AndAlso Not value AndAlso (_paymentTypeCollectionViaEmployeeReceiptVoucher IsNot Nothing) Then
					_paymentTypeCollectionViaEmployeeReceiptVoucher.Clear()
				End If
				_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'VendorCollectionViaVendorReceiptVoucher' using a relation via a collection</summary>
		Public Overridable ReadOnly Property VendorCollectionViaVendorReceiptVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			Get
				Return GetMultiVendorCollectionViaVendorReceiptVoucher(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'VendorCollectionViaVendorReceiptVoucher' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchVendorCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendorCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedVendorCollectionViaVendorReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaVendorReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule for vendors reached through vendor receipt vouchers; the
				' vendor payment voucher collection is not touched.
				If _alreadyFetchedVendorCollectionViaVendorReceiptVoucher AndAlso Not value AndAlso (_vendorCollectionViaVendorReceiptVoucher IsNot Nothing) Then
					_vendorCollectionViaVendorReceiptVoucher.Clear()
				End If
				_alreadyFetchedVendorCollectionViaVendorReceiptVoucher = value
			End Set
		End Property

		''' <summary>Returns the related entity collection called 'VendorCollectionViaVendorPaymentVoucher' using a relation via a collection</summary>
		Public Overridable ReadOnly Property VendorCollectionViaVendorPaymentVoucher() As LORLETO.MelvoLor.DAL.CollectionClasses.VendorCollection
			Get
				Return GetMultiVendorCollectionViaVendorPaymentVoucher(False)
			End Get
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to always fetch the related entity collection 'VendorCollectionViaVendorPaymentVoucher' from the persistent storage</summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlwaysFetchVendorCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchVendorCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchVendorCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets/sets the flag on the entity whether or not to force a refetch instead of using the cache in subsequent requests of a NON-EMPTY EntityCollection 
		''' </summary>
		<System.ComponentModel.Browsable(False)>
		Public Property AlreadyFetchedVendorCollectionViaVendorPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedVendorCollectionViaVendorPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				' Same True-to-False rule for vendors reached through vendor payment vouchers; the
				' vendor receipt voucher collection is not touched.
				If _alreadyFetchedVendorCollectionViaVendorPaymentVoucher AndAlso Not value AndAlso (_vendorCollectionViaVendorPaymentVoucher IsNot Nothing) Then
					_vendorCollectionViaVendorPaymentVoucher.Clear()
				End If
				_alreadyFetchedVendorCollectionViaVendorPaymentVoucher = value
			End Set
		End Property

		''' <summary>Gets the type of the hierarchy this entity is in.</summary>
		<System.Xml.Serialization.XmlIgnore()>
		<System.ComponentModel.Browsable(False)>
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType
			Get
				' None agrees with LLBLGenProIsSubType returning False below. Bank sits in no
				' inheritance hierarchy, and the two overrides must be changed together.
				Return SD.LLBLGen.Pro.ORMSupportClasses.InheritanceHierarchyType.None
			End Get
		End Property

		''' <summary>Gets whether this entity is a subtype.</summary>
		<System.Xml.Serialization.XmlIgnore()>
		<System.ComponentModel.Browsable(False)>
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				' Must stay consistent with the hierarchy type None returned above.
				Return False
			End Get
		End Property

		''' <summary>Returns the entity type value of this entity.</summary>
		<System.ComponentModel.Browsable(False)>
		<System.Xml.Serialization.XmlIgnore()>
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				' A fixed value, the same for every Bank instance. It is the entity type code, so
				' changing it changes how every instance reports its type.
				Return CInt(EntityType.BankEntity)
			End Get
		End Property

		''' <summary>Statically held names of the related members of this entity.</summary>
		Public NotInheritable Class MemberNames
			''' <summary>
			''' Each value spells out a member name exactly. The link to the member exists only
			''' through the string, so renaming a member without updating its string here is not
			''' caught by the compiler.
			''' </summary>
			Public Shared ReadOnly BankAccount As String = "BankAccount"
			''' <summary>
			''' These are Shared ReadOnly fields, not Const. They are read at run time rather than
			''' copied into calling assemblies, so editing a value takes effect without recompiling
			''' callers.
			''' </summary>
			Public Shared ReadOnly CustomerReceiptVoucher As String = "CustomerReceiptVoucher"
			Public Shared ReadOnly EmployeeReceiptVoucher As String = "EmployeeReceiptVoucher"
			Public Shared ReadOnly MiscellaneousRevenue As String = "MiscellaneousRevenue"
			Public Shared ReadOnly PaymentVoucher As String = "PaymentVoucher"
			Public Shared ReadOnly ReceiptVoucher As String = "ReceiptVoucher"
			Public Shared ReadOnly VendorPaymentVoucher As String = "VendorPaymentVoucher"
			Public Shared ReadOnly VendorReceiptVoucher As String = "VendorReceiptVoucher"
			''' <summary>
			''' From here on, names follow the pattern of related type, then "CollectionVia", then
			''' the linking entity. For example, CurrencyCollectionViaMiscellaneousRevenue names
			''' currencies reached through MiscellaneousRevenue rows.
			''' </summary>
			Public Shared ReadOnly AccountCollectionViaPaymentVoucher As String = "AccountCollectionViaPaymentVoucher"
			Public Shared ReadOnly AccountCollectionViaReceiptVoucher As String = "AccountCollectionViaReceiptVoucher"
			Public Shared ReadOnly AccountCollectionViaBankAccount As String = "AccountCollectionViaBankAccount"
			Public Shared ReadOnly AccountChequeCollectionViaVendorPaymentVoucher As String = "AccountChequeCollectionViaVendorPaymentVoucher"
			Public Shared ReadOnly BankAccountCollectionViaCustomerReceiptVoucher As String = "BankAccountCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly BankAccountCollectionViaMiscellaneousRevenue As String = "BankAccountCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly BankAccountCollectionViaVendorPaymentVoucher As String = "BankAccountCollectionViaVendorPaymentVoucher"
			Public Shared ReadOnly BankAccountCollectionViaVendorReceiptVoucher As String = "BankAccountCollectionViaVendorReceiptVoucher"
			Public Shared ReadOnly BankAccountCollectionViaEmployeeReceiptVoucher As String = "BankAccountCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaEmployeeReceiptVoucher As String = "CashAccountCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaMiscellaneousRevenue As String = "CashAccountCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly CashAccountCollectionViaVendorReceiptVoucher As String = "CashAccountCollectionViaVendorReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaCustomerReceiptVoucher As String = "CashAccountCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly CashAccountCollectionViaVendorPaymentVoucher As String = "CashAccountCollectionViaVendorPaymentVoucher"
			Public Shared ReadOnly CurrencyCollectionViaReceiptVoucher As String = "CurrencyCollectionViaReceiptVoucher"
			Public Shared ReadOnly CurrencyCollectionViaPaymentVoucher As String = "CurrencyCollectionViaPaymentVoucher"
			''' <summary>
			''' These three currency names match the three Currency collection properties above;
			''' keep each string identical to its property name.
			''' </summary>
			Public Shared ReadOnly CurrencyCollectionViaEmployeeReceiptVoucher As String = "CurrencyCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly CurrencyCollectionViaMiscellaneousRevenue As String = "CurrencyCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly CurrencyCollectionViaCustomerReceiptVoucher As String = "CurrencyCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly CustomerCollectionViaCustomerReceiptVoucher As String = "CustomerCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly EmployeeCollectionViaEmployeeReceiptVoucher As String = "EmployeeCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly EmployeePurposeCollectionViaEmployeeReceiptVoucher As String = "EmployeePurposeCollectionViaEmployeeReceiptVoucher"
			''' <summary>
			''' The five PaymentType names must match the five PaymentType collection properties one
			''' for one.
			''' </summary>
			Public Shared ReadOnly PaymentTypeCollectionViaVendorReceiptVoucher As String = "PaymentTypeCollectionViaVendorReceiptVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaVendorPaymentVoucher As String = "PaymentTypeCollectionViaVendorPaymentVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaMiscellaneousRevenue As String = "PaymentTypeCollectionViaMiscellaneousRevenue"
			Public Shared ReadOnly PaymentTypeCollectionViaCustomerReceiptVoucher As String = "PaymentTypeCollectionViaCustomerReceiptVoucher"
			Public Shared ReadOnly PaymentTypeCollectionViaEmployeeReceiptVoucher As String = "PaymentTypeCollectionViaEmployeeReceiptVoucher"
			Public Shared ReadOnly VendorCollectionViaVendorReceiptVoucher As String = "VendorCollectionViaVendorReceiptVoucher"
			Public Shared ReadOnly VendorCollectionViaVendorPaymentVoucher As String = "VendorCollectionViaVendorPaymentVoucher"

			''' <summary>
			''' The private constructor keeps MemberNames from being instantiated; the class only
			''' holds shared names.
			''' </summary>
			Private Sub New()
			End Sub
		End Class

	End Class
End Namespace
