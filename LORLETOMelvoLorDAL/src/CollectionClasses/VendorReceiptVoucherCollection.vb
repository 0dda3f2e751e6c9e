Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses


Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving collections of VendorReceiptVoucherEntity instances</summary>
	<Serializable()> _
	Public Class VendorReceiptVoucherCollection
		Inherits EntityCollectionBase(Of VendorReceiptVoucherEntity)
		
		''' <summary>
		''' The default factory makes every fetched entity a VendorReceiptVoucherEntity.
		''' </summary>
		Public Sub New()
			MyBase.New(New VendorReceiptVoucherEntityFactory)
		End Sub
		''' <summary>
		''' The factory is set by the base constructor before AddRange adds the supplied entities.
		''' </summary>
		Public Sub New(ByVal initialContents As IList(Of VendorReceiptVoucherEntity))

			MyBase.New(New VendorReceiptVoucherEntityFactory)
			' The supplied list's entities are added here. Later changes to that list are not
			' tracked.
			MyBase.AddRange(initialContents)

		End Sub
		''' <summary>
		''' Fetches create their entities with this factory, since EntityFactoryToUse is passed to
		''' the DAO when GetMultiManyToOne fills the collection.
		''' </summary>
		Public Sub New( entityFactoryToUse As IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub


#If Not CF Then
		''' <summary>
		''' Deserialization constructor required by the Serializable attribute. It is left out when
		''' the CF symbol is defined.
		''' </summary>
		Protected Sub New (ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
#End If

		''' <summary>Fills itself with VendorReceiptVoucherEntity instances, retrieved from the persistent storage using the  specified filter, sort clauses and limit value (TOP x).</summary>
		''' <param name="bankInstance">Bank to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="bankAccountInstance">BankAccount to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="cashAccountInstance">CashAccount to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="paymentTypeInstance">PaymentType to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="vendorInstance">Vendor to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		Public Function GetMultiManyToOne(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity) As Boolean
			' Receipt vouchers have no AccountCheque filter, so there are five related instances
			' rather than six. The collection's own limit and sort are used, with page 0 and size
			' 0 meaning the non-paged form.
			Return GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
			
		''' <summary>Fills itself with VendorReceiptVoucherEntity instances, retrieved from the persistent storage using the  specified filter, sort clauses and limit value (TOP x).</summary>
		''' <param name="bankInstance">Bank to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="bankAccountInstance">BankAccount to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="cashAccountInstance">CashAccount to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="paymentTypeInstance">PaymentType to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="vendorInstance">Vendor to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="Filter">Extra filter to limit the VendorReceiptVoucherEntity objects to return</param>
		Public Function GetMultiManyToOne(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity, ByVal Filter As IPredicateExpression) As Boolean
			' Adds the extra Filter. The limit and sorting still come from the collection's
			' properties.
			Return GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		
		''' <summary>Fills itself with VendorReceiptVoucherEntity instances, retrieved from the persistent storage using the  specified filter, sort clauses and limit value (TOP x) </summary>
		''' <param name="bankInstance">Bank to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="bankAccountInstance">BankAccount to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="cashAccountInstance">CashAccount to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="paymentTypeInstance">PaymentType to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="vendorInstance">Vendor to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="Filter">Extra filter to limit the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses, how to sort the items to return</param>
		Public Function GetMultiManyToOne(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression) As Boolean
			' Non-paged form. It forwards page number 0 and page size 0.
			Return GetMultiManyToOne(bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		
		''' <summary>Fills itself with VendorReceiptVoucherEntity instances, retrieved from the persistent storage using the  specified filter, sort clauses and limit value (TOP x)  and the specified page number and page size.</summary>
		''' <param name="bankInstance">Bank to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="bankAccountInstance">BankAccount to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="cashAccountInstance">CashAccount to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="paymentTypeInstance">PaymentType to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="vendorInstance">Vendor to use as a filter for the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="Filter">Extra filter to limit the VendorReceiptVoucherEntity objects to return</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses, how to sort the items to return</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		Public Overridable Function GetMultiManyToOne(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal Filter As IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' doReturn becomes True as soon as any of the five related instances is set. For
			' example, only bankInstance set sends the call down the DAO path.
			Dim doReturn As Boolean = False
			doReturn = doReturn Or (Not bankInstance Is Nothing)
			doReturn = doReturn Or (Not bankAccountInstance Is Nothing)
			doReturn = doReturn Or (Not cashAccountInstance Is Nothing)
			doReturn = doReturn Or (Not paymentTypeInstance Is Nothing)
			doReturn = doReturn Or (Not vendorInstance Is Nothing)
			' With all five related instances Nothing, only Filter applies. The base GetMulti runs
			' with no relations, and the clear below is skipped.
			If Not doReturn Then
				Return MyBase.GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			End If
			
			' The DAO fills this same collection (Me is passed). Without the clear, previous
			' contents stay alongside the new rows.
			If Not Me.SuppressClearInGetMulti Then
				Me.Clear()
			End If
			' A new DAO is created per call, so nothing is kept between fetches.
			Dim dao As DaoClasses.VendorReceiptVoucherDAO = DAOFactory.CreateVendorReceiptVoucherDAO()
			' Runs in Me.Transaction when one is set. Only the non-null related instances narrow
			' the result.
			Return dao.GetMulti(Me.Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance, pageNumber, pageSize)
		End Function
		
		''' <summary>Deletes a set of VendorReceiptVoucherEntity objects from the persistent storage using the specified filter</summary>
		''' <param name="bankInstance">Bank instance for M:N relation to remove all entries for. If more than one Bank instance is supplied, all entries which match with the supplied Bank instances will be removed from the database.</param>
		''' <param name="bankAccountInstance">BankAccount instance for M:N relation to remove all entries for. If more than one BankAccount instance is supplied, all entries which match with the supplied BankAccount instances will be removed from the database.</param>
		''' <param name="cashAccountInstance">CashAccount instance for M:N relation to remove all entries for. If more than one CashAccount instance is supplied, all entries which match with the supplied CashAccount instances will be removed from the database.</param>
		''' <param name="paymentTypeInstance">PaymentType instance for M:N relation to remove all entries for. If more than one PaymentType instance is supplied, all entries which match with the supplied PaymentType instances will be removed from the database.</param>
		''' <param name="vendorInstance">Vendor instance for M:N relation to remove all entries for. If more than one Vendor instance is supplied, all entries which match with the supplied Vendor instances will be removed from the database.</param>
		''' <remarks>DOES NOT remove the entities in this collection, only the items in the database pointed to by the entities in this collection.</remarks>
		Public Function DeleteMultiManyToOne(ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity) As Integer
			' No Nothing check is made here: all five instances reach the DAO as given. Entities
			' already in memory are left untouched.
			Dim dao As DaoClasses.VendorReceiptVoucherDAO = DAOFactory.CreateVendorReceiptVoucherDAO()
			' Uses the collection's transaction, so rolling it back also undoes the delete.
			Return dao.DeleteMulti(Me.Transaction, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance)
		End Function
		
		''' <summary>Updates in the persistent storage a set of VendorReceiptVoucherEntity objects. The set updated is defined by the filter supplied with the new values found in the entity passed.</summary>
		''' <param name="entityWithNewValues">VendorReceiptVoucherEntity instance which holds the new field values to update the matching rows with.</param>
		''' <param name="bankInstance">Bank instance for M:N relation to remove all entries for before creating new entries. If more than one Bank instance is supplied, all entries which match with the supplied Bank instances will be removed from the database.</param>
		''' <param name="bankAccountInstance">BankAccount instance for M:N relation to remove all entries for before creating new entries. If more than one BankAccount instance is supplied, all entries which match with the supplied BankAccount instances will be removed from the database.</param>
		''' <param name="cashAccountInstance">CashAccount instance for M:N relation to remove all entries for before creating new entries. If more than one CashAccount instance is supplied, all entries which match with the supplied CashAccount instances will be removed from the database.</param>
		''' <param name="paymentTypeInstance">PaymentType instance for M:N relation to remove all entries for before creating new entries. If more than one PaymentType instance is supplied, all entries which match with the supplied PaymentType instances will be removed from the database.</param>
		''' <param name="vendorInstance">Vendor instance for M:N relation to remove all entries for before creating new entries. If more than one Vendor instance is supplied, all entries which match with the supplied Vendor instances will be removed from the database.</param>
		''' <remarks>DOES NOT update the entities in this collection, only the items in the database pointed to by the entities in this collection.</remarks>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As VendorReceiptVoucherEntity, ByVal bankInstance As IEntity, ByVal bankAccountInstance As IEntity, ByVal cashAccountInstance As IEntity, ByVal paymentTypeInstance As IEntity, ByVal vendorInstance As IEntity) As Integer
			' entityWithNewValues supplies the new field values. The related instances, not this
			' collection's contents, decide which rows change.
			Dim dao As DaoClasses.VendorReceiptVoucherDAO = DAOFactory.CreateVendorReceiptVoucherDAO()
			' Runs inside Me.Transaction when one is set.
			Return dao.UpdateMulti(entityWithNewValues, Me.Transaction, bankInstance, bankAccountInstance, cashAccountInstance, paymentTypeInstance, vendorInstance)
		End Function
		
		''' <summary>Fills the collection with the entities which match the filter supplied, ordered according to the sort clauses supplied.</summary>
		''' <param name="selectFilter">Filter to match for the entities to load in the collection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses, how to sort the items to return, null if not required</param>
		''' <returns>A datatable with all data matching the filter and selection</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression) As DataTable
			' Shared, so no collection transaction applies. There are no relations and no paging.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		
		''' <summary>Fills the collection with the entities which match the filter supplied, ordered according to the sort clauses supplied.</summary>
		''' <param name="selectFilter">Filter to match for the entities to load in the collection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses, how to sort the items to return, null if not required</param>
		''' <param name="relations">Set of relations to walk to construct the full query.</param>
		''' <returns>A datatable with all data matching the filter and selection</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection) As DataTable
			' Relations are needed only if selectFilter or sortClauses reach fields over a
			' relation.
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		
		''' <summary>Fills the collection with the entities which match the filter supplied, ordered according to the sort clauses supplied.</summary>
		''' <param name="selectFilter">Filter to match for the entities to load in the collection</param>
		''' <param name="maxNumberOfItemsToReturn">The maximum number of items to return with this retrieval query.</param>
		''' <param name="sortClauses">Sortclauses, how to sort the items to return, null if not required</param>
		''' <param name="relations">Set of relations to walk to construct the full query.</param>
		''' <param name="pageNumber">The page number to retrieve.</param>
		''' <param name="pageSize">The page size of the page to retrieve.</param>
		''' <returns>A datatable with all data matching the filter and selection</returns>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As DataTable
			' As a Shared method, this can never run inside a collection's Transaction.
			Dim dao As DaoClasses.VendorReceiptVoucherDAO = DAOFactory.CreateVendorReceiptVoucherDAO()
			' The DAO's argument order puts sortClauses before selectFilter. Keep it when editing.
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)
		End Function

		''' <summary>Gets scalar value of the field of an entity after applying the aggregate to the field, and it passes the filter supplied</summary>
		''' <param name="fieldIndex">FieldIndex of the field to aggregate</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field.</param>
		''' <returns>Scalar value, after we applied the aggregate to the field. If DBNull.Value would be returned by the database it will return a Nothing instead.</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorReceiptVoucherFieldIndex, ByVal aggregateToApply As AggregateFunction) As Object
			' With no expression, filter, relations or group-by, the aggregate spans all rows.
			Return Me.GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
	
		''' <summary>Gets scalar  of the aggregate on the field after applying expressionToExecute to that field, on the entities which pass the filter.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to aggregate</param>
		''' <param name="aggregateToApply">Aggregate to apply to the field</param>
		''' <param name="ExpressionToExecute">The expression to execute on the field before the field is aggregated.</param>
		''' <returns>Scalar value, after we applied the aggregate to the field. If DBNull.Value would be returned by the database it will return a Nothing instead.</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorReceiptVoucherFieldIndex, ByVal ExpressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction) As Object
			Return Me.GetScalar(fieldIndex, ExpressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
	
		''' <summary>Gets scalar value of the field after applying the aggregate to the field, on the entities which pass the filter.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to aggregate</param>
		''' <param name="ExpressionToExecute">The expression to execute on the field before the field is aggregated.</param>
		''' <param name="aggregateToApply">Aggregate to execute</param>
		''' <param name="Filter">Filter to set</param>
		''' <returns>Scalar value, after we applied the aggregate to the field. If DBNull.Value would be returned by the database it will return a Nothing instead.</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorReceiptVoucherFieldIndex, ByVal ExpressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate) As Object
			' Relations are Nothing, so Filter may only reference this entity's own fields.
			Return Me.GetScalar(fieldIndex, ExpressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
	
		''' <summary>Gets scalar value of the field after applying the aggregate to the field, on the entities which pass the filter.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to aggregate</param>
		''' <param name="ExpressionToExecute">The expression to execute on the field before the field is aggregated.</param>
		''' <param name="aggregateToApply">Aggregate to execute</param>
		''' <param name="Filter">Filter to set</param>
		''' <param name="groupByClause">GroupBy collection which groups the information aggregated. Only fields which are allowed in a groupByClause should be in an aggregate. For example, aggregating a count(*) and grouping by a non-pk field will leave you with an aggregate for each different value of that non-pk field.</param>
		''' <returns>Scalar value, after we applied the aggregate to the field. If DBNull.Value would be returned by the database it will return a Nothing instead.</returns>
		Public Function GetScalar(ByVal fieldIndex As VendorReceiptVoucherFieldIndex, ByVal ExpressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			' Relations are Nothing, so Filter and groupByClause are limited to this entity's
			' fields.
			Return Me.GetScalar(fieldIndex, ExpressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		
		''' <summary>Gets scalar value of the field after applying the aggregate to the field, on the entities which pass the filter.</summary>
		''' <param name="fieldIndex">Fieldindex of the field to aggregate</param>
		''' <param name="ExpressionToExecute">The expression to execute on the field before the field is aggregated.</param>
		''' <param name="aggregateToApply">Aggregate to execute</param>
		''' <param name="Filter">Filter to set</param>
		''' <param name="relations">Set of relations to walk to construct the full query. Only required if the filter and / or the sortstatements contain fields over a relation.</param>
		''' <param name="groupByClause">GroupBy collection which groups the information aggregated. Only fields which are allowed in a groupByClause should be in an aggregate. For example, aggregating a count(*) and grouping by a non-pk field will leave you with an aggregate for each different value of that non-pk field.</param>
		''' <returns>Scalar value, after we applied the aggregate to the field. If DBNull.Value would be returned by the database it will return a Nothing instead.</returns>
		Public Overridable Function GetScalar(ByVal fieldIndex As VendorReceiptVoucherFieldIndex, ByVal ExpressionToExecute As IExpression, ByVal aggregateToApply As AggregateFunction, ByVal Filter As IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			' Exactly one field is selected, and it carries both the expression and the aggregate.
			Dim fields As New EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A non-null ExpressionToExecute replaces the field's expression. Nothing keeps any
			' expression the field already has.
			If fields(0).ExpressionToApply Is Nothing OrElse ExpressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = ExpressionToExecute
			End If
			' aggregateToApply None keeps an aggregate already set on the field. For example, a
			' preset Avg plus None stays Avg, and a preset Avg plus Max becomes Max.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As DaoClasses.VendorReceiptVoucherDAO = DAOFactory.CreateVendorReceiptVoucherDAO()
			' Executes inside the collection's Transaction when one is set.
			Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function
		
		''' <summary>Creates the DAO instance responsible for this entity collection.</summary>
		''' <returns></returns>
		Protected Overrides Function CreateDAOInstance() As IDao
			' Base-class operations use this DAO, so it must be the VendorReceiptVoucher DAO.
			Return DAOFactory.CreateVendorReceiptVoucherDAO()
		End Function

		''' <summary>Creates a new transaction object</summary>
		''' <param name="levelOfIsolation">The level of isolation.</param>
		''' <param name="name">The name.</param>
		''' <returns></returns>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As ITransaction
			' The isolation level and name are passed through unchanged to the transaction that
			' base-class operations use.
			Return new Transaction(levelOfIsolation, name)
		End Function

		#Region "Custom Collection Code"
		' Put your custom collection code in this #Region, it will be preserved by the code generator
		#End Region

    End Class
End Namespace
