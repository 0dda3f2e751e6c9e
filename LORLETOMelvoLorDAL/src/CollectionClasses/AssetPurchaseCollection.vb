' Wraps an LLBLGen entity collection of AssetPurchaseEntity objects and sends every database call
' to an AssetPurchaseDAO that DAOFactory creates on each call. Purchases can be fetched, deleted
' or updated by any mix of three related entities: currency, vendor and warehouse. They can also
' be fetched through the AssetPurchaseDetail link by a related asset. Short overloads fill in the
' collection's own limit and sort order plus zero page values, then forward to one Overridable
' method per group. Instance calls run inside the collection's Transaction. The shared DataTable
' queries run without one.
Option Strict Off
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports LORLETO.MelvoLor.DAL.FactoryClasses
Imports LORLETO.MelvoLor.DAL.RelationClasses
Imports LORLETO.MelvoLor.DAL.HelperClasses
Imports LORLETO.MelvoLor.DAL.DaoClasses
Imports LORLETO.MelvoLor.DAL.EntityClasses
Namespace CollectionClasses
	''' <summary>Collection class for storing and retrieving Multiple EntityClasses of type 'AssetPurchaseEntity'</summary>
	<System.Serializable()>  _
	Public Class AssetPurchaseCollection 
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.AssetPurchaseEntity)
	
		''' <summary>
		''' The default factory makes the DAO create AssetPurchaseEntity objects when it fills this
		''' collection.
		''' </summary>
		Public Sub New()
			MyBase.New(New AssetPurchaseEntityFactory())
		End Sub
		''' <summary>
		''' The base constructor sets the factory first, and then AddRange adds the given entities.
		''' </summary>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.AssetPurchaseEntity))
			MyBase.New(New AssetPurchaseEntityFactory())
			Me.AddRange(initialContents)
		End Sub
		''' <summary>
		''' Any factory passed here becomes EntityFactoryToUse, which the fetch methods below hand
		''' to the DAO.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary>
		''' Deserialization constructor needed because the class is marked Serializable; the base
		''' restores the collection state.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
		
		''' <summary>
		''' Any of the three related entities may be Nothing; only the non-Nothing ones narrow the
		''' fetch. No filter, and zeros for pageNumber and pageSize.
		''' </summary>
		Public Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			Return GetMultiManyToOne(currencyInstance, vendorInstance, warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
		''' <summary>
		''' Adds a predicate filter to the related-entity restriction, still using the collection's
		''' own limit and sort order.
		''' </summary>
		Public Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			Return GetMultiManyToOne(currencyInstance, vendorInstance, warehouseInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		''' <summary>
		''' Caller-chosen limit and sort order, with zeros for pageNumber and pageSize.
		''' </summary>
		Public Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			Return GetMultiManyToOne(currencyInstance, vendorInstance, warehouseInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		''' <summary>
		''' Every GetMultiManyToOne overload ends here, and a subclass can override it. The three
		''' checks combine with OrElse, so one related entity that is not Nothing is enough to
		''' choose the DAO path.
		''' </summary>
		Public Overridable Function GetMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim toReturn As Boolean = False
			' Example: currency given, vendor and warehouse Nothing. The flag turns True here and
			' stays True, and the Nothing vendor and warehouse still go to the DAO.
			toReturn = toReturn OrElse (currencyInstance IsNot Nothing)
			toReturn = toReturn OrElse (vendorInstance IsNot Nothing)
			toReturn = toReturn OrElse (warehouseInstance IsNot Nothing)
			' When all three are Nothing there is nothing to relate to, so a plain filtered base
			' GetMulti with no relations runs instead.
			If Not toReturn Then
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			Else
				' Clearing first, unless SuppressClearInGetMulti is set, keeps earlier results
				' from mixing with this fetch.
				If (Not Me.SuppressClearInGetMulti) Then
					Me.Clear()
				End If
				Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetPurchaseDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetPurchaseDAO()
				' The DAO fills Me, using whichever related instances are set, together with the
				' filter, limit, sort order and paging.
				Return dao.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, currencyInstance, vendorInstance, warehouseInstance, pageNumber, pageSize)
			End If
		End Function
		''' <summary>
		''' There is no check that at least one entity is given; all three are passed as they are.
		''' The collection's own items are not touched.
		''' </summary>
		Public Function DeleteMultiManyToOne(ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetPurchaseDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetPurchaseDAO()
			Return dao.DeleteMulti(Transaction, currencyInstance, vendorInstance, warehouseInstance)
		End Function
		''' <summary>
		''' entityWithNewValues supplies the new field values and the three related entities choose
		''' the rows; the Integer result comes from the DAO unchanged.
		''' </summary>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As LORLETO.MelvoLor.DAL.EntityClasses.AssetPurchaseEntity, ByVal currencyInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal vendorInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal warehouseInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetPurchaseDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetPurchaseDAO()
			Return dao.UpdateMulti(entityWithNewValues, Transaction, currencyInstance, vendorInstance, warehouseInstance)
		End Function
		 
		''' <summary>
		''' Fetches purchases that reach the given asset through AssetPurchaseDetail, using the
		''' collection's limit and sort order and zero page values.
		''' </summary>
		Public Function GetMultiManyToManyUsingAssetCollectionViaAssetPurchaseDetail(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			Return GetMultiManyToManyUsingAssetCollectionViaAssetPurchaseDetail(assetInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, 0, 0)
		End Function
		Public Function GetMultiManyToManyUsingAssetCollectionViaAssetPurchaseDetail(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As Boolean
			Return GetMultiManyToManyUsingAssetCollectionViaAssetPurchaseDetail(assetInstance, maxNumberOfItemsToReturn, sortClauses, 0, 0)
		End Function
		''' <summary>
		''' Unlike GetMultiManyToOne there is no Nothing fallback: the asset is always handed to the
		''' many-to-many DAO query.
		''' </summary>
		Public Function GetMultiManyToManyUsingAssetCollectionViaAssetPurchaseDetail(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			' Clears unless SuppressClearInGetMulti is set, so by default only this fetch's
			' purchases remain.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetPurchaseDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetPurchaseDAO()
			' The DAO fills Me from the join through AssetPurchaseDetail, inside the collection's
			' Transaction.
			Return dao.GetMultiUsingAssetCollectionViaAssetPurchaseDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetInstance, pageNumber, pageSize)
		End Function
		''' <summary>
		''' Prefetch variant: it takes the collection's limit and sort order and has no paging
		''' arguments at all.
		''' </summary>
		Public Function GetMultiManyToManyUsingAssetCollectionViaAssetPurchaseDetail(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			Return GetMultiManyToManyUsingAssetCollectionViaAssetPurchaseDetail(assetInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, prefetchPathToUse)
		End Function
		''' <summary>
		''' Overridable end point for the prefetch variant. A prefetch path and paging cannot be
		''' combined through these overloads, because no overload takes both.
		''' </summary>
		Public Overridable Function GetMultiManyToManyUsingAssetCollectionViaAssetPurchaseDetail(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal prefetchPathToUse As SD.LLBLGen.Pro.ORMSupportClasses.IPrefetchPath) As Boolean
			' Same clear-before-fill rule as the paged variant.
			If (Not Me.SuppressClearInGetMulti) Then
				Me.Clear()
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetPurchaseDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetPurchaseDAO()
			' Passes prefetchPathToUse instead of page values, so the DAO can also load the
			' related data the path names.
			Return dao.GetMultiUsingAssetCollectionViaAssetPurchaseDetail(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, assetInstance, prefetchPathToUse)
		End Function
		 
		''' <summary>
		''' Shared and without a transaction: it returns rows as a DataTable and never fills a
		''' collection instance.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As System.Data.DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		''' <summary>
		''' Adds relations so the filter can refer to joined entities, still with zero page values.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As IRelationCollection) As System.Data.DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		''' <summary>
		''' The DAO takes the limit and sort order before the filter, so selectFilter moves to third
		''' place in this call.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As System.Data.DataTable
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetPurchaseDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetPurchaseDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)		
		End Function
		 
		''' <summary>
		''' The field plus an aggregate only; the expression, filter, relations and grouping are all
		''' Nothing.
		''' </summary>
		Public Function GetScalar(ByVal fieldIndex As AssetPurchaseFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		Public Function GetScalar(ByVal fieldIndex As AssetPurchaseFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		Public Function GetScalar(ByVal fieldIndex As AssetPurchaseFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		''' <summary>
		''' The Nothing here fills the relations slot, which comes before groupByClause in the full
		''' overload.
		''' </summary>
		Public Function GetScalar(ByVal fieldIndex As AssetPurchaseFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		''' <summary>
		''' Builds a one-field EntityFields set for the chosen purchase column and asks the DAO for
		''' one value, for example a Count over matching purchases.
		''' </summary>
		Public Overridable Function GetScalar(ByVal fieldIndex As AssetPurchaseFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			Dim fields As New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A caller's expression replaces the field's own, but a Nothing argument leaves any
			' expression the factory already set.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' Example: a field with aggregate None and a caller's Count gets Count, while a field
			' that already has an aggregate keeps it when the caller passes None.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetPurchaseDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetPurchaseDAO()
			' The DAO runs the scalar query inside this collection's Transaction, if one is set,
			' with the given filter, relations and grouping.
			Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function
		
		''' <summary>
		''' Override the base collection calls whenever it needs a DAO of this entity type.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetPurchaseDAO()
		End Function
		''' <summary>
		''' Gives the base class this project's Transaction with the requested isolation level and
		''' name.
		''' </summary>
		Protected Overrides Function CreateTransaction(ByVal levelOfIsolation As System.Data.IsolationLevel, ByVal name As String) As SD.LLBLGen.Pro.ORMSupportClasses.ITransaction
			Return New LORLETO.MelvoLor.DAL.HelperClasses.Transaction(levelOfIsolation, name)
		End Function
	
		#Region "Custom Collection code"
		#End Region
	
		#Region "Included Code"

		#End Region
	
	End Class
End Namespace
