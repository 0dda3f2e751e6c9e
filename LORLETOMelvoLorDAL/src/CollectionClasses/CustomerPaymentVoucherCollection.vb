' Holds CustomerPaymentVoucherEntity objects and runs loads, bulk deletes, bulk updates and
' aggregate queries through a CustomerPaymentVoucherDAO that DAOFactory creates anew on each call.
' The GetMultiManyToOne overloads fill unspecified arguments from the collection's
' MaxNumberOfItemsToReturn and SortClauses and all funnel into one overridable method. That method
' either delegates to the base GetMulti or clears the collection and lets the DAO fill it,
' filtered by up to six related entities. Delete, update and scalar calls use the collection's
' Transaction but do not pass the collection itself to the DAO. The shared DataTable methods pass
' no transaction.
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports SD.LLBLGen.Pro.DQE.Access

Namespace CollectionClasses
	''' <summary>Collection for storing entities of the type 'CustomerPaymentVoucherEntity'</summary>
	<Serializable()> _
	Public Class CustomerPaymentVoucherCollection
		Inherits EntityCollectionBase(Of CustomerPaymentVoucherEntity)

#Region "Statics"
#End Region

#Region "Class Constructors"
#Region "Default Constructor"

		''' <summary>CTor</summary>
		Public Sub New()
			' Every entity this collection materialises is built by this factory unless the
			' custom-factory constructor is used instead. The factory reaches the DAO later as
			' EntityFactoryToUse in GetMultiManyToOne.
			MyBase.New(New CustomerPaymentVoucherEntityFactory())
		End Sub

#End Region

#Region "Constructors for ADO.NET integration (Dataset / Datatable)"

		''' <summary>CTor</summary>
		Public Sub New(initialContents As IList(Of CustomerPaymentVoucherEntity))
			Me.New()
			' Entities are added through AddRange only after the default constructor has set the
			' CustomerPaymentVoucher factory.
			Me.AddRange(initialContents)
		End Sub

#End Region

#Region "Constructors with a custom IEntityFactory"

		''' <summary>CTor. Uses the custom factory passed in.</summary>
		Public Sub New(entityFactoryToUse As IEntityFactory)
			' The factory given here becomes EntityFactoryToUse, so DAO loads in GetMultiManyToOne
			' build their entities with it rather than with the CustomerPaymentVoucher factory.
			MyBase.New(entityFactoryToUse)
		End Sub

#End Region

#Region "ISerializable Constructor"

		''' <summary>Protected CTor for deserialization</summary>
		Protected Sub New(info As SerializationInfo, context As StreamingContext)
			' The Serializable attribute needs this constructor; it hands info and context to
			' EntityCollectionBase, which rebuilds the collection.
			MyBase.New(info, context)
		End Sub

#End Region
#End Region

		Public Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Boolean
			' Uses the collection's current MaxNumberOfItemsToReturn and SortClauses, no extra
			' filter, and 0 for both page number and page size.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function

		Public Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Same defaults as the overload above, but the caller's Filter is forwarded to the
			' final overload.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function

		Public Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Row limit and sort order come from the caller here; paging is still passed as 0 and
			' 0.
			Return GetMultiManyToOne(accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function

		Public Overridable Function GetMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Int32, ByVal pageSize As Int32) As Boolean
			' Any non-null related instance sends the load through the DAO with those relations as
			' filters. Only when all six are Nothing does it fall back to the base GetMulti with
			' Filter alone, so passing no instances does not yield an empty result.
			Dim doesResultMatchFilter As Boolean = False
			' Each line ORs in one null check, and once the flag is True it stays True, so the
			' order of the six checks does not matter. Example: with only customerInstance set,
			' the flag reads False, False, False, False, True, True.
			doesResultMatchFilter = doesResultMatchFilter OrElse (Not accountChequeInstance Is Nothing)
			doesResultMatchFilter = doesResultMatchFilter OrElse (Not bankAccountInstance Is Nothing)
			doesResultMatchFilter = doesResultMatchFilter OrElse (Not cashAccountInstance Is Nothing)
			doesResultMatchFilter = doesResultMatchFilter OrElse (Not currencyInstance Is Nothing)
			doesResultMatchFilter = doesResultMatchFilter OrElse (Not customerInstance Is Nothing)
			doesResultMatchFilter = doesResultMatchFilter OrElse (Not paymentTypeInstance Is Nothing)
			If Not doesResultMatchFilter Then
				' The fourth argument is passed as Nothing, so this path applies only Filter with
				' the requested limit, sort and page.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			' With SuppressClearInGetMulti set, entities already held are not removed before the
			' DAO fills this collection.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			' A fresh DAO comes from DAOFactory on every call; none is cached on the collection.
			Dim dao As CustomerPaymentVoucherDAO = DAOFactory.CreateCustomerPaymentVoucherDAO()
			' The DAO gets the collection's Transaction, the collection itself as the target, and
			' EntityFactoryToUse. The six related instances follow in this method's parameter
			' order, and the DAO's Boolean result is returned unchanged.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance, pageNumber, pageSize)
		End Function

		''' <summary>
		''' Deletes through the DAO by the six related instances within the collection's
		''' Transaction. The collection is not passed, so its in-memory contents are not touched
		''' here, and the Integer is whatever DeleteMulti returns.
		''' </summary>
		Public Function DeleteMultiManyToOne(ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim dao As CustomerPaymentVoucherDAO = DAOFactory.CreateCustomerPaymentVoucherDAO()
			Return dao.DeleteMulti(Me.Transaction, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance)
		End Function


		''' <summary>
		''' entityWithNewValues supplies the values to write and goes to UpdateMulti ahead of the
		''' Transaction, whereas DeleteMulti takes the Transaction first.
		''' </summary>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As CustomerPaymentVoucherEntity, ByVal accountChequeInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal currencyInstance As IEntity, ByVal customerInstance As IEntity, ByVal paymentTypeInstance As IEntity) As Integer
			Dim dao As CustomerPaymentVoucherDAO = DAOFactory.CreateCustomerPaymentVoucherDAO()
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, accountChequeInstance, bankAccountInstance, cashAccountInstance, currencyInstance, customerInstance, paymentTypeInstance)
		End Function


		''' <summary>
		''' A Shared method has no collection Transaction to pass; relations default to Nothing and
		''' paging to 0 and 0.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function


		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function


		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Int32, ByVal pageSize As Int32) As DataTable
			Dim dao As CustomerPaymentVoucherDAO = DAOFactory.CreateCustomerPaymentVoucherDAO()
			' The DAO takes the row limit and sort before the filter, so the arguments are
			' reordered here rather than forwarded in the caller's order.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		Public Function GetScalar(fieldIndex As CustomerPaymentVoucherFieldIndex, aggregateToApply As AggregateFunction) As Object
			' Passes Nothing for expression, filter, relations and group-by, so only the aggregate
			' is applied to the chosen field.
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Function GetScalar(fieldIndex As CustomerPaymentVoucherFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function

		Public Function GetScalar(fieldIndex As CustomerPaymentVoucherFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function

		Public Function GetScalar(fieldIndex As CustomerPaymentVoucherFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, groupByClause As IGroupByCollection) As Object
			' Relations are Nothing in this overload; the group-by collection is still forwarded.
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function

		Public Overridable Function GetScalar(fieldIndex As CustomerPaymentVoucherFieldIndex, expressionToExecute As IExpression, aggregateToApply As AggregateFunction, Filter As IPredicate, relations As IRelationCollection, groupByClause As IGroupByCollection) As Object
			' A one-field set is built from fieldIndex so the DAO selects just that field, with
			' any expression and aggregate attached to it.
			Dim fields As IEntityFields = New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A caller's expression always replaces the field's own. A field with no expression is
			' assigned the argument even when that argument is Nothing. An existing expression
			' survives only when the argument is Nothing.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' A non-zero aggregateToApply always wins, and a zero argument leaves a non-zero
			' aggregate already on the field in place. Example: field 0 and argument 0 gives 0;
			' field non-zero and argument 0 keeps the field's value.
			If fields(0).AggregateFunctionToApply = 0 OrElse aggregateToApply <> 0 Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As CustomerPaymentVoucherDAO = DAOFactory.CreateCustomerPaymentVoucherDAO()
			' Runs in the collection's Transaction; the Object comes back from the DAO
			' unconverted.
			Return dao.GetScalar(fields, Me.Transaction, Filter, relations, groupByClause)
		End Function

		''' <summary>Creates the DAO instance to use</summary>
		Protected Overrides Function CreateDAOInstance() As IDao
			' EntityCollectionBase calls this when it needs its own DAO, and it returns the same
			' DAO type the methods above use.
			Return DAOFactory.CreateCustomerPaymentVoucherDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' Lets the base create this DAL's Transaction type with the requested isolation level
			' and name.
			Return New Transaction(levelOfIsolation, name)
		End Function

#Region "Custom CollectionClass Code"
#End Region

#Region "Included Code"

#End Region

	End Class
End Namespace
