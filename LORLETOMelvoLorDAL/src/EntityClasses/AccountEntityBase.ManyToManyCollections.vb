' Gives the account entity base its related-record collections, plus one single related
' FinalAccount entity. Each collection relation follows one shape: a read-only property that
' returns whatever its GetMulti method gives back when called with False, an AlwaysFetch flag kept
' as plain storage, and an AlreadyFetched flag whose setter empties the held collection when it
' changes from True to False. The FinalAccount setter never writes its own field. It passes
' changes to the related entity through SetRelatedEntity or UnsetRelatedEntity, or to
' SetupSyncFinalAccount while deserializing. Three overrides report the entity type code and that
' the entity is in no inheritance hierarchy.
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.CollectionClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports SD.LLBLGen.Pro.DQE.Access



Namespace EntityClasses
	Partial Public MustInherit Class AccountEntityBase
		Inherits CommonEntityBase


#Region "Class Property Declarations"
		''' <summary>
		''' Browsable(False) keeps this flag out of property grids and designer binding lists. The
		''' setter empties the cached collection only when the flag changes from True to False and a
		''' collection is present. For example, with the flag True and three items held, setting
		''' False calls Clear, leaving zero items and the flag False. Setting True, or setting False
		''' when it is already False, only stores the value. Clear keeps the same collection object,
		''' so any caller holding a reference to it sees it emptied rather than replaced.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCostCenterCollectionViaCostCenterAllocation() As Boolean
			Get
				Return _alreadyFetchedCostCenterCollectionViaCostCenterAllocation
			End Get
			Set(ByVal value As Boolean)
				' AndAlso short-circuits from left to right, so the null test is reached only when
				' a clear could happen, and Clear is never called on Nothing.
				If _alreadyFetchedCostCenterCollectionViaCostCenterAllocation AndAlso Not value AndAlso Not _costCenterCollectionViaCostCenterAllocation Is Nothing Then
					_costCenterCollectionViaCostCenterAllocation.Clear()
				End If
				_alreadyFetchedCostCenterCollectionViaCostCenterAllocation = value
			End Set
		End Property

		''' <summary>
		''' Each read calls GetMultiCurrencyCollectionViaVendor with False and returns the result
		''' unchanged. The property keeps no cache of its own, so any caching or fetching is that
		''' method's work. Because it is Overridable, a subclass can replace how the collection is
		''' obtained.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaVendor() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaVendor(False)
			End Get
		End Property

		''' <summary>
		''' Plain storage: the setter has no side effects, and nothing in this file reads the field
		''' except this getter. Changing it therefore leaves an already held collection as it is.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaVendor() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaVendor
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaVendor = value
			End Set
		End Property

		''' <summary>
		''' Follows the same True-to-False rule as the cost-center flag: turning it off empties
		''' _currencyCollectionViaVendor in place, and turning it on fetches nothing by itself.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaVendor() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaVendor
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaVendor AndAlso Not value AndAlso Not _currencyCollectionViaVendor Is Nothing Then
					_currencyCollectionViaVendor.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaVendor = value
			End Set
		End Property

		''' <summary>
		''' The receipt-voucher currency relation has its own field, flags and GetMulti method,
		''' separate from the vendor and payment-voucher ones, so resetting one of the three leaves
		''' the other two untouched.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaReceiptVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaReceiptVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaReceiptVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Clearing here affects only _currencyCollectionViaReceiptVoucher. An AlwaysFetch value of
		''' True stays as it was, because the two flags are stored independently.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaReceiptVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaReceiptVoucher
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaReceiptVoucher AndAlso Not value AndAlso Not _currencyCollectionViaReceiptVoucher Is Nothing Then
					_currencyCollectionViaReceiptVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaReceiptVoucher = value
			End Set
		End Property

		''' <summary>
		''' Passes False to GetMultiCurrencyCollectionViaPaymentVoucher, as every other getter in
		''' this file passes False to its method. A caller that needs a different argument must call
		''' the method directly.
		''' </summary>
		Public Overridable ReadOnly Property CurrencyCollectionViaPaymentVoucher() As CurrencyCollection
			Get
				Return GetMultiCurrencyCollectionViaPaymentVoucher(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchCurrencyCollectionViaPaymentVoucher() As Boolean
			Get
				Return _alwaysFetchCurrencyCollectionViaPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchCurrencyCollectionViaPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' Unlike the getter, this setter can change visible state: a True-to-False assignment
		''' removes every item from the payment-voucher currency collection.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedCurrencyCollectionViaPaymentVoucher() As Boolean
			Get
				Return _alreadyFetchedCurrencyCollectionViaPaymentVoucher
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedCurrencyCollectionViaPaymentVoucher AndAlso Not value AndAlso Not _currencyCollectionViaPaymentVoucher Is Nothing Then
					_currencyCollectionViaPaymentVoucher.Clear()
				End If
				_alreadyFetchedCurrencyCollectionViaPaymentVoucher = value
			End Set
		End Property

		''' <summary>
		''' The five EmployeeDepartment properties differ only by trailing underscores. Each has its
		''' own field, its own flags and its own GetMulti method, so treat them as separate
		''' relations and edit the matching set when changing one.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeDepartmentCollectionViaEmployee() As EmployeeDepartmentCollection
			Get
				Return GetMultiEmployeeDepartmentCollectionViaEmployee(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeDepartmentCollectionViaEmployee() As Boolean
			Get
				Return _alwaysFetchEmployeeDepartmentCollectionViaEmployee
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeDepartmentCollectionViaEmployee = value
			End Set
		End Property

		''' <summary>
		''' Resetting this flag empties only _employeeDepartmentCollectionViaEmployee; the
		''' underscore-suffixed variants keep their items.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDepartmentCollectionViaEmployee() As Boolean
			Get
				Return _alreadyFetchedEmployeeDepartmentCollectionViaEmployee
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeDepartmentCollectionViaEmployee AndAlso Not value AndAlso Not _employeeDepartmentCollectionViaEmployee Is Nothing Then
					_employeeDepartmentCollectionViaEmployee.Clear()
				End If
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee = value
			End Set
		End Property

		''' <summary>
		''' This triple-underscore variant reads through
		''' GetMultiEmployeeDepartmentCollectionViaEmployee___, not the unsuffixed method. Mixing up
		''' the suffixes returns another relation's collection without any error.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeDepartmentCollectionViaEmployee___() As EmployeeDepartmentCollection
			Get
				Return GetMultiEmployeeDepartmentCollectionViaEmployee___(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeDepartmentCollectionViaEmployee___() As Boolean
			Get
				Return _alwaysFetchEmployeeDepartmentCollectionViaEmployee___
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeDepartmentCollectionViaEmployee___ = value
			End Set
		End Property

		''' <summary>
		''' Uses the same rule as the other AlreadyFetched setters: the triple-underscore collection
		''' is cleared in place only on a True-to-False change.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDepartmentCollectionViaEmployee___() As Boolean
			Get
				Return _alreadyFetchedEmployeeDepartmentCollectionViaEmployee___
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeDepartmentCollectionViaEmployee___ AndAlso Not value AndAlso Not _employeeDepartmentCollectionViaEmployee___ Is Nothing Then
					_employeeDepartmentCollectionViaEmployee___.Clear()
				End If
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee___ = value
			End Set
		End Property

		''' <summary>
		''' This double-underscore variant has its own backing collection and GetMulti method.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeDepartmentCollectionViaEmployee__() As EmployeeDepartmentCollection
			Get
				Return GetMultiEmployeeDepartmentCollectionViaEmployee__(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeDepartmentCollectionViaEmployee__() As Boolean
			Get
				Return _alwaysFetchEmployeeDepartmentCollectionViaEmployee__
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeDepartmentCollectionViaEmployee__ = value
			End Set
		End Property

		''' <summary>
		''' On a True-to-False change the double-underscore collection is emptied; if that
		''' collection is Nothing, the AndAlso chain skips the clear.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDepartmentCollectionViaEmployee__() As Boolean
			Get
				Return _alreadyFetchedEmployeeDepartmentCollectionViaEmployee__
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeDepartmentCollectionViaEmployee__ AndAlso Not value AndAlso Not _employeeDepartmentCollectionViaEmployee__ Is Nothing Then
					_employeeDepartmentCollectionViaEmployee__.Clear()
				End If
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee__ = value
			End Set
		End Property

		''' <summary>
		''' This single-underscore variant reads through
		''' GetMultiEmployeeDepartmentCollectionViaEmployee_.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeDepartmentCollectionViaEmployee_() As EmployeeDepartmentCollection
			Get
				Return GetMultiEmployeeDepartmentCollectionViaEmployee_(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeDepartmentCollectionViaEmployee_() As Boolean
			Get
				Return _alwaysFetchEmployeeDepartmentCollectionViaEmployee_
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeDepartmentCollectionViaEmployee_ = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDepartmentCollectionViaEmployee_() As Boolean
			Get
				Return _alreadyFetchedEmployeeDepartmentCollectionViaEmployee_
			End Get
			Set(ByVal value As Boolean)
				' When the field is Nothing the condition fails before Clear, so resetting the
				' flag on a relation that was never populated only stores False.
				If _alreadyFetchedEmployeeDepartmentCollectionViaEmployee_ AndAlso Not value AndAlso Not _employeeDepartmentCollectionViaEmployee_ Is Nothing Then
					_employeeDepartmentCollectionViaEmployee_.Clear()
				End If
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee_ = value
			End Set
		End Property

		''' <summary>
		''' This quadruple-underscore variant is the last of the five EmployeeDepartment relations.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeDepartmentCollectionViaEmployee____() As EmployeeDepartmentCollection
			Get
				Return GetMultiEmployeeDepartmentCollectionViaEmployee____(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeDepartmentCollectionViaEmployee____() As Boolean
			Get
				Return _alwaysFetchEmployeeDepartmentCollectionViaEmployee____
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeDepartmentCollectionViaEmployee____ = value
			End Set
		End Property

		''' <summary>
		''' Flag for the quadruple-underscore department relation; its clear-on-reset rule matches
		''' the other four.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeDepartmentCollectionViaEmployee____() As Boolean
			Get
				Return _alreadyFetchedEmployeeDepartmentCollectionViaEmployee____
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeDepartmentCollectionViaEmployee____ AndAlso Not value AndAlso Not _employeeDepartmentCollectionViaEmployee____ Is Nothing Then
					_employeeDepartmentCollectionViaEmployee____.Clear()
				End If
				_alreadyFetchedEmployeeDepartmentCollectionViaEmployee____ = value
			End Set
		End Property

		''' <summary>
		''' The EmployeeJobTitle relations repeat the department pattern with five underscore
		''' variants, starting here with the single-underscore one. Each variant has its own field,
		''' flags and GetMulti method.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeJobTitleCollectionViaEmployee_() As EmployeeJobTitleCollection
			Get
				Return GetMultiEmployeeJobTitleCollectionViaEmployee_(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeJobTitleCollectionViaEmployee_() As Boolean
			Get
				Return _alwaysFetchEmployeeJobTitleCollectionViaEmployee_
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeJobTitleCollectionViaEmployee_ = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeJobTitleCollectionViaEmployee_() As Boolean
			Get
				Return _alreadyFetchedEmployeeJobTitleCollectionViaEmployee_
			End Get
			Set(ByVal value As Boolean)
				' Resetting this flag empties only the single-underscore job-title collection.
				If _alreadyFetchedEmployeeJobTitleCollectionViaEmployee_ AndAlso Not value AndAlso Not _employeeJobTitleCollectionViaEmployee_ Is Nothing Then
					_employeeJobTitleCollectionViaEmployee_.Clear()
				End If
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee_ = value
			End Set
		End Property

		''' <summary>
		''' The unsuffixed job-title variant, backed by _employeeJobTitleCollectionViaEmployee.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeJobTitleCollectionViaEmployee() As EmployeeJobTitleCollection
			Get
				Return GetMultiEmployeeJobTitleCollectionViaEmployee(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeJobTitleCollectionViaEmployee() As Boolean
			Get
				Return _alwaysFetchEmployeeJobTitleCollectionViaEmployee
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeJobTitleCollectionViaEmployee = value
			End Set
		End Property

		''' <summary>
		''' Setting False after a fetch clears the unsuffixed job-title collection; setting True
		''' only stores the flag and loads nothing.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeJobTitleCollectionViaEmployee() As Boolean
			Get
				Return _alreadyFetchedEmployeeJobTitleCollectionViaEmployee
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeJobTitleCollectionViaEmployee AndAlso Not value AndAlso Not _employeeJobTitleCollectionViaEmployee Is Nothing Then
					_employeeJobTitleCollectionViaEmployee.Clear()
				End If
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee = value
			End Set
		End Property

		''' <summary>
		''' The double-underscore job-title variant, with its own GetMulti method.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeJobTitleCollectionViaEmployee__() As EmployeeJobTitleCollection
			Get
				Return GetMultiEmployeeJobTitleCollectionViaEmployee__(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeJobTitleCollectionViaEmployee__() As Boolean
			Get
				Return _alwaysFetchEmployeeJobTitleCollectionViaEmployee__
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeJobTitleCollectionViaEmployee__ = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeJobTitleCollectionViaEmployee__() As Boolean
			Get
				Return _alreadyFetchedEmployeeJobTitleCollectionViaEmployee__
			End Get
			Set(ByVal value As Boolean)
				' The condition reads the current flag before the next statement overwrites it. If
				' the two steps were swapped, the flag would already equal value, and the
				' True-to-False test could never match.
				If _alreadyFetchedEmployeeJobTitleCollectionViaEmployee__ AndAlso Not value AndAlso Not _employeeJobTitleCollectionViaEmployee__ Is Nothing Then
					_employeeJobTitleCollectionViaEmployee__.Clear()
				End If
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee__ = value
			End Set
		End Property

		''' <summary>
		''' The quadruple-underscore job-title variant.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeJobTitleCollectionViaEmployee____() As EmployeeJobTitleCollection
			Get
				Return GetMultiEmployeeJobTitleCollectionViaEmployee____(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeJobTitleCollectionViaEmployee____() As Boolean
			Get
				Return _alwaysFetchEmployeeJobTitleCollectionViaEmployee____
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeJobTitleCollectionViaEmployee____ = value
			End Set
		End Property

		''' <summary>
		''' The quadruple-underscore job-title collection follows the same clear-on-reset rule.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeJobTitleCollectionViaEmployee____() As Boolean
			Get
				Return _alreadyFetchedEmployeeJobTitleCollectionViaEmployee____
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeJobTitleCollectionViaEmployee____ AndAlso Not value AndAlso Not _employeeJobTitleCollectionViaEmployee____ Is Nothing Then
					_employeeJobTitleCollectionViaEmployee____.Clear()
				End If
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee____ = value
			End Set
		End Property

		''' <summary>
		''' The triple-underscore job-title variant, the fifth of the job-title relations.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeJobTitleCollectionViaEmployee___() As EmployeeJobTitleCollection
			Get
				Return GetMultiEmployeeJobTitleCollectionViaEmployee___(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeJobTitleCollectionViaEmployee___() As Boolean
			Get
				Return _alwaysFetchEmployeeJobTitleCollectionViaEmployee___
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeJobTitleCollectionViaEmployee___ = value
			End Set
		End Property

		''' <summary>
		''' Resetting this flag clears _employeeJobTitleCollectionViaEmployee___ in place and keeps
		''' the same collection object.
		''' </summary>
		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeJobTitleCollectionViaEmployee___() As Boolean
			Get
				Return _alreadyFetchedEmployeeJobTitleCollectionViaEmployee___
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeJobTitleCollectionViaEmployee___ AndAlso Not value AndAlso Not _employeeJobTitleCollectionViaEmployee___ Is Nothing Then
					_employeeJobTitleCollectionViaEmployee___.Clear()
				End If
				_alreadyFetchedEmployeeJobTitleCollectionViaEmployee___ = value
			End Set
		End Property

		''' <summary>
		''' EmployeeNationality has the same five variants as departments and job titles. Each is a
		''' separate relation with its own backing state.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeNationalityCollectionViaEmployee() As EmployeeNationalityCollection
			Get
				Return GetMultiEmployeeNationalityCollectionViaEmployee(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeNationalityCollectionViaEmployee() As Boolean
			Get
				Return _alwaysFetchEmployeeNationalityCollectionViaEmployee
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeNationalityCollectionViaEmployee = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeNationalityCollectionViaEmployee() As Boolean
			Get
				Return _alreadyFetchedEmployeeNationalityCollectionViaEmployee
			End Get
			Set(ByVal value As Boolean)
				' Only the unsuffixed nationality collection is emptied here.
				If _alreadyFetchedEmployeeNationalityCollectionViaEmployee AndAlso Not value AndAlso Not _employeeNationalityCollectionViaEmployee Is Nothing Then
					_employeeNationalityCollectionViaEmployee.Clear()
				End If
				_alreadyFetchedEmployeeNationalityCollectionViaEmployee = value
			End Set
		End Property

		''' <summary>
		''' The single-underscore nationality variant.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeNationalityCollectionViaEmployee_() As EmployeeNationalityCollection
			Get
				Return GetMultiEmployeeNationalityCollectionViaEmployee_(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeNationalityCollectionViaEmployee_() As Boolean
			Get
				Return _alwaysFetchEmployeeNationalityCollectionViaEmployee_
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeNationalityCollectionViaEmployee_ = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeNationalityCollectionViaEmployee_() As Boolean
			Get
				Return _alreadyFetchedEmployeeNationalityCollectionViaEmployee_
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeNationalityCollectionViaEmployee_ AndAlso Not value AndAlso Not _employeeNationalityCollectionViaEmployee_ Is Nothing Then
					_employeeNationalityCollectionViaEmployee_.Clear()
				End If
				_alreadyFetchedEmployeeNationalityCollectionViaEmployee_ = value
			End Set
		End Property

		''' <summary>
		''' The double-underscore nationality variant.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeNationalityCollectionViaEmployee__() As EmployeeNationalityCollection
			Get
				Return GetMultiEmployeeNationalityCollectionViaEmployee__(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeNationalityCollectionViaEmployee__() As Boolean
			Get
				Return _alwaysFetchEmployeeNationalityCollectionViaEmployee__
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeNationalityCollectionViaEmployee__ = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeNationalityCollectionViaEmployee__() As Boolean
			Get
				Return _alreadyFetchedEmployeeNationalityCollectionViaEmployee__
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeNationalityCollectionViaEmployee__ AndAlso Not value AndAlso Not _employeeNationalityCollectionViaEmployee__ Is Nothing Then
					_employeeNationalityCollectionViaEmployee__.Clear()
				End If
				_alreadyFetchedEmployeeNationalityCollectionViaEmployee__ = value
			End Set
		End Property

		''' <summary>
		''' The quadruple-underscore nationality variant.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeNationalityCollectionViaEmployee____() As EmployeeNationalityCollection
			Get
				Return GetMultiEmployeeNationalityCollectionViaEmployee____(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeNationalityCollectionViaEmployee____() As Boolean
			Get
				Return _alwaysFetchEmployeeNationalityCollectionViaEmployee____
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeNationalityCollectionViaEmployee____ = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeNationalityCollectionViaEmployee____() As Boolean
			Get
				Return _alreadyFetchedEmployeeNationalityCollectionViaEmployee____
			End Get
			Set(ByVal value As Boolean)
				If _alreadyFetchedEmployeeNationalityCollectionViaEmployee____ AndAlso Not value AndAlso Not _employeeNationalityCollectionViaEmployee____ Is Nothing Then
					_employeeNationalityCollectionViaEmployee____.Clear()
				End If
				_alreadyFetchedEmployeeNationalityCollectionViaEmployee____ = value
			End Set
		End Property

		''' <summary>
		''' The triple-underscore nationality variant, the fifth nationality relation.
		''' </summary>
		Public Overridable ReadOnly Property EmployeeNationalityCollectionViaEmployee___() As EmployeeNationalityCollection
			Get
				Return GetMultiEmployeeNationalityCollectionViaEmployee___(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchEmployeeNationalityCollectionViaEmployee___() As Boolean
			Get
				Return _alwaysFetchEmployeeNationalityCollectionViaEmployee___
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchEmployeeNationalityCollectionViaEmployee___ = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedEmployeeNationalityCollectionViaEmployee___() As Boolean
			Get
				Return _alreadyFetchedEmployeeNationalityCollectionViaEmployee___
			End Get
			Set(ByVal value As Boolean)
				' Applies the reset rule to the triple-underscore nationality collection: items
				' are removed and the collection object stays.
				If _alreadyFetchedEmployeeNationalityCollectionViaEmployee___ AndAlso Not value AndAlso Not _employeeNationalityCollectionViaEmployee___ Is Nothing Then
					_employeeNationalityCollectionViaEmployee___.Clear()
				End If
				_alreadyFetchedEmployeeNationalityCollectionViaEmployee___ = value
			End Set
		End Property

		''' <summary>
		''' The journal collection getter has the same shape: it calls
		''' GetMultiJournalCollectionViaJournalDetail with False and returns the result as is.
		''' </summary>
		Public Overridable ReadOnly Property JournalCollectionViaJournalDetail() As JournalCollection
			Get
				Return GetMultiJournalCollectionViaJournalDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchJournalCollectionViaJournalDetail() As Boolean
			Get
				Return _alwaysFetchJournalCollectionViaJournalDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchJournalCollectionViaJournalDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedJournalCollectionViaJournalDetail() As Boolean
			Get
				Return _alreadyFetchedJournalCollectionViaJournalDetail
			End Get
			Set(ByVal value As Boolean)
				' Clearing the journal collection here does not touch the payment-voucher or
				' receipt-voucher collections below.
				If _alreadyFetchedJournalCollectionViaJournalDetail AndAlso Not value AndAlso Not _journalCollectionViaJournalDetail Is Nothing Then
					_journalCollectionViaJournalDetail.Clear()
				End If
				_alreadyFetchedJournalCollectionViaJournalDetail = value
			End Set
		End Property

		''' <summary>
		''' The payment-voucher collection getter delegates to
		''' GetMultiPaymentVoucherCollectionViaPaymentVoucherDetail with False.
		''' </summary>
		Public Overridable ReadOnly Property PaymentVoucherCollectionViaPaymentVoucherDetail() As PaymentVoucherCollection
			Get
				Return GetMultiPaymentVoucherCollectionViaPaymentVoucherDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchPaymentVoucherCollectionViaPaymentVoucherDetail() As Boolean
			Get
				Return _alwaysFetchPaymentVoucherCollectionViaPaymentVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchPaymentVoucherCollectionViaPaymentVoucherDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail() As Boolean
			Get
				Return _alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				' Applies the reset rule to _paymentVoucherCollectionViaPaymentVoucherDetail: it
				' is emptied only when a True flag is set to False.
				If _alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail AndAlso Not value AndAlso Not _paymentVoucherCollectionViaPaymentVoucherDetail Is Nothing Then
					_paymentVoucherCollectionViaPaymentVoucherDetail.Clear()
				End If
				_alreadyFetchedPaymentVoucherCollectionViaPaymentVoucherDetail = value
			End Set
		End Property

		''' <summary>
		''' The receipt-voucher collection is the last collection relation before the single
		''' FinalAccount entity.
		''' </summary>
		Public Overridable ReadOnly Property ReceiptVoucherCollectionViaReceiptVoucherDetail() As ReceiptVoucherCollection
			Get
				Return GetMultiReceiptVoucherCollectionViaReceiptVoucherDetail(False)
			End Get
		End Property

		<Browsable(False)> _
		Public Property AlwaysFetchReceiptVoucherCollectionViaReceiptVoucherDetail() As Boolean
			Get
				Return _alwaysFetchReceiptVoucherCollectionViaReceiptVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchReceiptVoucherCollectionViaReceiptVoucherDetail = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail() As Boolean
			Get
				Return _alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail
			End Get
			Set(ByVal value As Boolean)
				' Applies the reset rule to the receipt-voucher collection, skipping the clear
				' when the field is Nothing.
				If _alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail AndAlso Not value AndAlso Not _receiptVoucherCollectionViaReceiptVoucherDetail Is Nothing Then
					_receiptVoucherCollectionViaReceiptVoucherDetail.Clear()
				End If
				_alreadyFetchedReceiptVoucherCollectionViaReceiptVoucherDetail = value
			End Set
		End Property

		''' <summary>
		''' The getter delegates to GetSingleFinalAccount with False. The setter chooses one of
		''' three paths and never assigns _finalAccount itself, so the field changes only through
		''' the calls it makes.
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property FinalAccount() As FinalAccountEntity
			Get
				Return GetSingleFinalAccount(False)
			End Get
			Set(ByVal value As FinalAccountEntity)
				' While deserializing, the value goes straight to SetupSyncFinalAccount, even when
				' it is Nothing, and the Set and Unset calls below are bypassed.
				If MyBase.IsDeserializing Then
					SetupSyncFinalAccount(value)
				ElseIf value Is Nothing Then
					' Assigning Nothing when nothing is held does nothing. When an entity is held,
					' that entity is asked to unset this account under the name "Account"; the
					' field is not cleared here.
					If Not _finalAccount Is Nothing Then
						_finalAccount.UnsetRelatedEntity(Me, "Account")
					End If
				ElseIf Not _finalAccount Is value Then
					' SetRelatedEntity is called through the IEntity interface, so the value is
					' cast first. The call is made on the new final account, passing this account
					' and the name "Account".
					CType(value, IEntity).SetRelatedEntity(Me, "Account")
				End If
			End Set
		End Property

		''' <summary>
		''' Plain storage flag for the single FinalAccount relation; in this file only this getter
		''' reads it.
		''' </summary>
		<Browsable(False)> _
		Public Property AlwaysFetchFinalAccount() As Boolean
			Get
				Return _alwaysFetchFinalAccount
			End Get
			Set(ByVal value As Boolean)
				_alwaysFetchFinalAccount = value
			End Set
		End Property

		<Browsable(False)> _
		Public Property AlreadyFetchedFinalAccount() As Boolean
			Get
				Return _alreadyFetchedFinalAccount
			End Get
			Set(ByVal value As Boolean)
				' For the single entity, a True-to-False reset drops the reference by setting
				' _finalAccount to Nothing instead of calling Clear, so no null check is needed.
				' The related entity itself gets no Unset call here.
				If _alreadyFetchedFinalAccount AndAlso Not value Then
					_finalAccount = Nothing
				End If
				_alreadyFetchedFinalAccount = value
			End Set
		End Property

		''' <summary>
		''' Stored as given; nothing in this file acts on it, so its effect depends entirely on code
		''' that reads the field.
		''' </summary>
		<Browsable(False)> _
		Public Property FinalAccountReturnsNewIfNotFound() As Boolean
			Get
				Return _finalAccountReturnsNewIfNotFound
			End Get
			Set(ByVal value As Boolean)
				_finalAccountReturnsNewIfNotFound = value
			End Set
		End Property

		''' <summary>
		''' Returns None and pairs with LLBLGenProIsSubType returning False. XmlIgnore keeps both
		''' out of XML serialization, and Browsable(False) hides them from designers.
		''' </summary>
		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsInHierarchyOfType() As InheritanceHierarchyType
			Get
				Return InheritanceHierarchyType.None
			End Get
		End Property

		<Browsable(False), XmlIgnore()> _
		Protected Overrides ReadOnly Property LLBLGenProIsSubType() As Boolean
			Get
				Return False
			End Get
		End Property

		''' <summary>
		''' Converts the EntityType.AccountEntity enum member to Integer with CInt, so the reported
		''' code always follows that enum member's value.
		''' </summary>
		<XmlIgnore(), Browsable(False)> _
		Public Overrides ReadOnly Property LLBLGenProEntityTypeValue() As Integer
			Get
				Return CInt(EntityType.AccountEntity)
			End Get
		End Property
#End Region
	End Class
End Namespace
