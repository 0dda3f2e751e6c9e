' Wraps an LLBLGen entity collection of AssetDepreciationEntity objects and sends every database
' call to an AssetDepreciationDAO that DAOFactory creates fresh on each call. The shorter
' overloads fill in defaults and forward to one Overridable method in each group. That method
' either fills this collection, deletes or updates rows through a related asset entity, or runs a
' query whose result comes back as a value or a DataTable. Instance methods pass the collection's
' Transaction to the DAO. The shared DataTable methods have no instance, so they pass none.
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
	''' <summary>Collection class for storing and retrieving Multiple EntityClasses of type 'AssetDepreciationEntity'</summary>
	<System.Serializable()>  _
	Public Class AssetDepreciationCollection 
		Inherits SD.LLBLGen.Pro.ORMSupportClasses.EntityCollectionBase(Of LORLETO.MelvoLor.DAL.EntityClasses.AssetDepreciationEntity)
	
		''' <summary>
		''' Uses the default factory so that entities the DAO reads into this collection are created
		''' as AssetDepreciationEntity.
		''' </summary>
		Public Sub New()
			MyBase.New(New AssetDepreciationEntityFactory())
		End Sub
		''' <summary>
		''' AddRange runs after the base constructor has set the factory, so the initial items join
		''' a fully built collection.
		''' </summary>
		Public Sub New(ByVal initialContents As System.Collections.Generic.IList(Of LORLETO.MelvoLor.DAL.EntityClasses.AssetDepreciationEntity))
			MyBase.New(New AssetDepreciationEntityFactory())
			Me.AddRange(initialContents)
		End Sub
		''' <summary>
		''' Lets a caller supply another factory, which GetMultiManyToOne later hands to the DAO as
		''' EntityFactoryToUse.
		''' </summary>
		Public Sub New(ByVal entityFactoryToUse As SD.LLBLGen.Pro.ORMSupportClasses.IEntityFactory)
			MyBase.New(entityFactoryToUse)
		End Sub
		''' <summary>
		''' Deserialization constructor needed by the Serializable attribute; the base class
		''' restores its state from info.
		''' </summary>
		Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
		
		''' <summary>
		''' Takes the limit and sort order from the collection's own properties, with no extra
		''' filter and zeros for pageNumber and pageSize.
		''' </summary>
		Public Function GetMultiManyToOne(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Boolean
			Return GetMultiManyToOne(assetInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Nothing, 0, 0)
		End Function
		Public Function GetMultiManyToOne(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			Return GetMultiManyToOne(assetInstance, Me.MaxNumberOfItemsToReturn, Me.SortClauses, Filter, 0, 0)
		End Function
		Public Function GetMultiManyToOne(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression) As Boolean
			Return GetMultiManyToOne(assetInstance, maxNumberOfItemsToReturn, sortClauses, Filter, 0, 0)
		End Function
		''' <summary>
		''' The overload that all the other GetMultiManyToOne overloads reach; a subclass can
		''' override it to change how the collection is filled by related asset.
		''' </summary>
		Public Overridable Function GetMultiManyToOne(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicateExpression, ByVal pageNumber As Integer, ByVal pageSize As Integer) As Boolean
			Dim toReturn As Boolean = False
			' The flag starts False, so it becomes True only when an asset was given; with a
			' Nothing asset no relation filter applies.
			toReturn = toReturn OrElse (assetInstance IsNot Nothing)
			If Not toReturn Then
				' No asset means a plain filtered fetch through the base GetMulti, with Nothing
				' for the relations argument.
				Return GetMulti(Filter, maxNumberOfItemsToReturn, sortClauses, Nothing, pageNumber, pageSize)
			Else
				' Unless SuppressClearInGetMulti is set, old items are removed first, so the
				' collection holds only this fetch's results rather than a mix.
				If (Not Me.SuppressClearInGetMulti) Then
					Me.Clear()
				End If
				Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetDepreciationDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetDepreciationDAO()
				' The DAO fills Me directly and uses the asset instance to restrict rows to that
				' asset; the Boolean comes straight from the DAO.
				Return dao.GetMulti(Transaction, Me, maxNumberOfItemsToReturn, sortClauses, Me.EntityFactoryToUse, Filter, assetInstance, pageNumber, pageSize)
			End If
		End Function
		''' <summary>
		''' Unlike GetMultiManyToOne there is no Nothing check here, so a Nothing asset goes
		''' straight to the DAO. The items already in this collection are left as they are.
		''' </summary>
		Public Function DeleteMultiManyToOne(ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetDepreciationDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetDepreciationDAO()
			Return dao.DeleteMulti(Transaction, assetInstance)
		End Function
		''' <summary>
		''' entityWithNewValues supplies the field values and assetInstance picks the rows; the
		''' Integer result comes from the DAO unchanged.
		''' </summary>
		Public Function UpdateMultiManyToOne(ByVal entityWithNewValues As LORLETO.MelvoLor.DAL.EntityClasses.AssetDepreciationEntity, ByVal assetInstance As SD.LLBLGen.Pro.ORMSupportClasses.IEntity) As Integer
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetDepreciationDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetDepreciationDAO()
			Return dao.UpdateMulti(entityWithNewValues, Transaction, assetInstance)
		End Function
		 
		''' <summary>
		''' Shared, so it runs outside any collection transaction; it passes Nothing for relations
		''' and zeros for both page arguments.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression) As System.Data.DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, Nothing, 0, 0)
		End Function
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As IRelationCollection) As System.Data.DataTable
			Return GetMultiAsDataTable(selectFilter, maxNumberOfItemsToReturn, sortClauses, relations, 0, 0)
		End Function
		''' <summary>
		''' The DAO expects its arguments in a different order (limit, sort, filter), so this call
		''' reorders selectFilter to match.
		''' </summary>
		Public Shared Function GetMultiAsDataTable(ByVal selectFilter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal maxNumberOfItemsToReturn As Int64, ByVal sortClauses As SD.LLBLGen.Pro.ORMSupportClasses.ISortExpression, ByVal relations As IRelationCollection, ByVal pageNumber As Integer, ByVal pageSize As Integer) As System.Data.DataTable
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetDepreciationDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetDepreciationDAO()
			Return dao.GetMultiAsDataTable(maxNumberOfItemsToReturn, sortClauses, selectFilter, relations, pageNumber, pageSize)		
		End Function
		 
		''' <summary>
		''' Shortest form: just a field and an aggregate, with no expression, filter, relations or
		''' grouping.
		''' </summary>
		Public Function GetScalar(ByVal fieldIndex As AssetDepreciationFieldIndex, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return GetScalar(fieldIndex, Nothing, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		Public Function GetScalar(ByVal fieldIndex As AssetDepreciationFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Nothing, Nothing, Nothing)
		End Function
		Public Function GetScalar(ByVal fieldIndex As AssetDepreciationFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, Nothing)
		End Function
		''' <summary>
		''' Takes a groupByClause but passes Nothing in the relations position, which comes before
		''' the grouping argument.
		''' </summary>
		Public Function GetScalar(ByVal fieldIndex As AssetDepreciationFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal groupByClause As IGroupByCollection) As Object
			Return GetScalar(fieldIndex, expressionToExecute, aggregateToApply, Filter, Nothing, groupByClause)
		End Function
		''' <summary>
		''' Builds a one-field EntityFields set for the chosen column and asks the DAO for a single
		''' value, for example Sum over one column.
		''' </summary>
		Public Overridable Function GetScalar(ByVal fieldIndex As AssetDepreciationFieldIndex, ByVal expressionToExecute As SD.LLBLGen.Pro.ORMSupportClasses.IExpression, ByVal aggregateToApply As SD.LLBLGen.Pro.ORMSupportClasses.AggregateFunction, ByVal Filter As SD.LLBLGen.Pro.ORMSupportClasses.IPredicate, ByVal relations As IRelationCollection, ByVal groupByClause As IGroupByCollection) As Object
			Dim fields As New SD.LLBLGen.Pro.ORMSupportClasses.EntityFields(1)
			fields(0) = EntityFieldFactory.Create(fieldIndex)
			' A new expression replaces the field's own expression only when the field had none or
			' the caller gave one. Passing Nothing therefore never removes an expression the
			' factory already put on the field.
			If fields(0).ExpressionToApply Is Nothing OrElse expressionToExecute IsNot Nothing Then
				fields(0).ExpressionToApply = expressionToExecute
			End If
			' Same rule for the aggregate: a field with None and a caller's Sum ends up with Sum,
			' while a field that already has an aggregate keeps it when the caller passes None.
			If fields(0).AggregateFunctionToApply = AggregateFunction.None OrElse aggregateToApply <> AggregateFunction.None Then
				fields(0).AggregateFunctionToApply = aggregateToApply
			End If
			Dim dao As LORLETO.MelvoLor.DAL.DaoClasses.AssetDepreciationDAO = LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetDepreciationDAO()
			' The DAO query runs inside this collection's Transaction, if one is set, together
			' with the filter, relations and grouping.
			Return dao.GetScalar(fields, Transaction, Filter, relations, groupByClause)
		End Function
		
		''' <summary>
		''' Override the base collection calls to get a DAO of the matching entity type.
		''' </summary>
		Protected Overrides Function CreateDAOInstance() As SD.LLBLGen.Pro.ORMSupportClasses.IDao
			Return LORLETO.MelvoLor.DAL.FactoryClasses.DAOFactory.CreateAssetDepreciationDAO()
		End Function
		''' <summary>
		''' Gives the base class this project's Transaction type, with the requested isolation level
		''' and name.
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
