Imports System
Imports System.Runtime.Serialization
Imports SD.LLBLGen.Pro.ORMSupportClasses
Namespace EntityClasses
	
	Partial Public MustInherit Class BankAccountEntityBase
		Inherits CommonEntityBase

		'<SUMMARY>
		'A method that serializes all private member variables to the specified 'info'
		'</SUMMARY>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
		Public Overrides Sub GetObjectData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			' Writes each related collection and each related entity of this record into info,
			' with the fetch flags that belong to them, and then passes info to the base
			' class. The IEntity variable is declared outside the conditional block, so it
			' exists in both builds. Only the _account and _bank regions near the end use it.
			Dim toSerialize As IEntity = Nothing

#If Not _SERIALIZER_IGNORE_ Then
					' When the _SERIALIZER_IGNORE_ symbol is defined, everything from here to
					' the #End If is compiled out. That includes the MyBase.GetObjectData
					' call, so the override then adds no values to info at all. This one
					' variable is shared by all 66 collection regions below, so each region
					' clears it before use.
					Dim multiLevelFetchEntityCollection As IEntityCollection = Nothing

	
		#Region "_accountCheque"
	' Every collection region writes the same three keys in the same order: the collection,
	' its always-fetch flag and its already-fetched flag. For a record marked for deletion,
	' Nothing is stored in place of the collection, so the linked records are not carried
	' along with it.
	multiLevelFetchEntityCollection = Nothing
	' Only the collection reference depends on MarkedForDeletion. The two flags below are
	' written whether or not the record is marked.
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._accountCheque
 		End If
	' SerializationInfo.AddValue accepts Nothing and stores a null value under the key, so the
	' key exists on the reading side in both cases. The key names are how the values are found
	' again when the record is read back. Renaming a key here without renaming it where it is
	' read makes that lookup fail with a SerializationException.
	info.AddValue("_accountCheque", multiLevelFetchEntityCollection)
	' The flags are stored even when the collection was replaced by Nothing. For example, a
	' record marked for deletion that holds 3 cheques writes Nothing under "_accountCheque".
	' "_alwaysFetchAccountCheque" and "_alreadyFetchedAccountCheque" still keep the values
	' they had, such as True. After reading, the flags can therefore describe a collection
	' that arrives as Nothing.
	info.AddValue("_alwaysFetchAccountCheque", Me._alwaysFetchAccountCheque)
	' Both flag keys are built from the collection name: "_alwaysFetch" or "_alreadyFetched",
	' followed by the name without its leading underscore and with a capital first letter. So
	' "_accountCheque" gives "_alwaysFetchAccountCheque" and "_alreadyFetchedAccountCheque". Every
	' region follows this scheme, which gives a quick check on a new region's keys.
	info.AddValue("_alreadyFetchedAccountCheque", Me._alreadyFetchedAccountCheque)
     #End Region

  
	
		#Region "_bankDeposit"
	' This reset matters from the second region onward. Without it, a record marked for
	' deletion would skip the If and store the previous region's collection, here
	' _accountCheque, under the "_bankDeposit" key.
	multiLevelFetchEntityCollection = Nothing
	' MarkedForDeletion is evaluated again in each region rather than once at the top. All 68
	' checks in this method give the same answer only as long as nothing changes the flag while
	' the method runs.
	If Not Me.MarkedForDeletion Then
		' When the record is not marked, the collection is written even if it holds no items. For
		' example, a _bankDeposit collection with 0 deposits is stored as an empty collection, not
		' as Nothing. An empty relation and a dropped one therefore stay apart after reading, as
		' long as the field itself is not Nothing.
		multiLevelFetchEntityCollection = Me._bankDeposit
 		End If
	' AddValue throws a SerializationException when a name has already been added to info.
	' Each region therefore needs its own three key names. A copied region whose keys were not
	' all renamed fails as soon as the record is serialized.
	info.AddValue("_bankDeposit", multiLevelFetchEntityCollection)
	' The order of keys inside info does not affect lookup by name. Writing the collection first
	' and its two flags after it keeps this region in the same shape as every other region.
	info.AddValue("_alwaysFetchBankDeposit", Me._alwaysFetchBankDeposit)
	info.AddValue("_alreadyFetchedBankDeposit", Me._alreadyFetchedBankDeposit)
     #End Region

  
	
		#Region "_bankDepositCash"
	' The variable is cleared before the If, so the If needs no Else. The variable is Nothing when
	' the If starts, and only the unmarked case overwrites it.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._bankDepositCash
 		End If
	' The key strings are literals and are not derived from the fields. Renaming the
	' _bankDepositCash field leaves "_bankDepositCash" unchanged here. The reading side must go on
	' using the same literal, or the stored value is no longer found.
	info.AddValue("_bankDepositCash", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchBankDepositCash", Me._alwaysFetchBankDepositCash)
	info.AddValue("_alreadyFetchedBankDepositCash", Me._alreadyFetchedBankDepositCash)
     #End Region

  
	
		#Region "_customerPaymentVoucher"
	' Each region runs four steps in the same order: clear the variable, check the deletion flag,
	' assign the field, then write three keys. The check must come before the region's first
	' AddValue, because the collection key takes whatever the variable holds at that moment.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._customerPaymentVoucher
 		End If
	' AddValue with an object stores a reference to that object in info. The collection's items
	' are written later by the formatter, as part of the same object graph. One call here can
	' therefore carry every entity the collection contains.
	info.AddValue("_customerPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCustomerPaymentVoucher", Me._alwaysFetchCustomerPaymentVoucher)
	info.AddValue("_alreadyFetchedCustomerPaymentVoucher", Me._alreadyFetchedCustomerPaymentVoucher)
     #End Region

  
	
		#Region "_customerReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._customerReceiptVoucher
 		End If
	' Worked case for an unmarked record whose _customerReceiptVoucher holds 2 vouchers. The If is
	' entered, the variable takes that collection, and "_customerReceiptVoucher" stores it with
	' both items. The two flag keys receive the field values unchanged.
	info.AddValue("_customerReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCustomerReceiptVoucher", Me._alwaysFetchCustomerReceiptVoucher)
	info.AddValue("_alreadyFetchedCustomerReceiptVoucher", Me._alreadyFetchedCustomerReceiptVoucher)
     #End Region

  
	
		#Region "_employeePaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._employeePaymentVoucher
 		End If
	' If any AddValue in this method throws, for example on a repeated name, the exception leaves
	' GetObjectData. The flags of this region and all later regions are then not written, and info
	' is left only partly filled.
	info.AddValue("_employeePaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchEmployeePaymentVoucher", Me._alwaysFetchEmployeePaymentVoucher)
	info.AddValue("_alreadyFetchedEmployeePaymentVoucher", Me._alreadyFetchedEmployeePaymentVoucher)
     #End Region

  
	
		#Region "_employeeReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._employeeReceiptVoucher
 		End If
	info.AddValue("_employeeReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchEmployeeReceiptVoucher", Me._alwaysFetchEmployeeReceiptVoucher)
	info.AddValue("_alreadyFetchedEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeReceiptVoucher)
     #End Region

  
	
		#Region "_employeeSalaryDetail"
	' No region depends on any other. Each one reads only its own field, its own flags and the
	' deletion flag. A whole region can be moved up or down without changing what is read back, as
	' long as its three keys move together.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._employeeSalaryDetail
 		End If
	info.AddValue("_employeeSalaryDetail", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryDetail)
	info.AddValue("_alreadyFetchedEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryDetail)
     #End Region

  
	
		#Region "_miscellaneousPayment"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._miscellaneousPayment
 		End If
	' Worked case for a marked record. The If is skipped, the variable stays Nothing from the line
	' above, and "_miscellaneousPayment" receives Nothing. The two flag keys still receive
	' whatever the fields hold, for example False and True.
	info.AddValue("_miscellaneousPayment", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchMiscellaneousPayment", Me._alwaysFetchMiscellaneousPayment)
	info.AddValue("_alreadyFetchedMiscellaneousPayment", Me._alreadyFetchedMiscellaneousPayment)
     #End Region

  
	
		#Region "_miscellaneousRevenue"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._miscellaneousRevenue
 		End If
	' After this region the method has added 30 entries: 3 for each of the 10 regions so far,
	' before the base class adds any of its own.
	info.AddValue("_miscellaneousRevenue", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchMiscellaneousRevenue", Me._alwaysFetchMiscellaneousRevenue)
	info.AddValue("_alreadyFetchedMiscellaneousRevenue", Me._alreadyFetchedMiscellaneousRevenue)
     #End Region

  
	
		#Region "_vendorPaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._vendorPaymentVoucher
 		End If
	' Nothing in this region loads the collection. It writes whatever the field refers to at this
	' moment, so a collection that has not been filled yet is written as it stands.
	info.AddValue("_vendorPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchVendorPaymentVoucher", Me._alwaysFetchVendorPaymentVoucher)
	info.AddValue("_alreadyFetchedVendorPaymentVoucher", Me._alreadyFetchedVendorPaymentVoucher)
     #End Region

  
	
		#Region "_vendorReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._vendorReceiptVoucher
 		End If
	' Several keys share words, such as "_customerReceiptVoucher", "_employeeReceiptVoucher" and
	' this one. AddValue rejects only a name that has already been added, so names that differ by
	' their prefix can all be stored.
	info.AddValue("_vendorReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchVendorReceiptVoucher", Me._alwaysFetchVendorReceiptVoucher)
	info.AddValue("_alreadyFetchedVendorReceiptVoucher", Me._alreadyFetchedVendorReceiptVoucher)
     #End Region

  
	
		#Region "_withdrawal"
	' This is the last of the 13 directly related collections, from _accountCheque to
	' _withdrawal. The regions that follow use the same shared variable and the same deletion
	' rule.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._withdrawal
 		End If
	info.AddValue("_withdrawal", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchWithdrawal", Me._alwaysFetchWithdrawal)
	info.AddValue("_alreadyFetchedWithdrawal", Me._alreadyFetchedWithdrawal)
     #End Region

  
	
		#Region "_accountChequeCollectionViaEmployeeSalaryDetail"
	' From here to _vendorCollectionViaVendorReceiptVoucher, 53 more collection regions follow
	' the same three-key pattern. Together with the 13 above, that makes 66 collections and
	' 198 keys. Each is its own field with its own flags, so adding or removing one means
	' changing all three keys together.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		' This collection is a separate field from _accountCheque. A marked record drops both of
		' them, and an unmarked record writes both, each with its own contents and its own flags.
		multiLevelFetchEntityCollection = Me._accountChequeCollectionViaEmployeeSalaryDetail
 		End If
	info.AddValue("_accountChequeCollectionViaEmployeeSalaryDetail", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchAccountChequeCollectionViaEmployeeSalaryDetail)
	info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedAccountChequeCollectionViaEmployeeSalaryDetail)
     #End Region

  
	
		#Region "_accountChequeCollectionViaWithdrawal"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._accountChequeCollectionViaWithdrawal
 		End If
	info.AddValue("_accountChequeCollectionViaWithdrawal", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchAccountChequeCollectionViaWithdrawal", Me._alwaysFetchAccountChequeCollectionViaWithdrawal)
	info.AddValue("_alreadyFetchedAccountChequeCollectionViaWithdrawal", Me._alreadyFetchedAccountChequeCollectionViaWithdrawal)
     #End Region

  
	
		#Region "_accountChequeCollectionViaMiscellaneousPayment"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._accountChequeCollectionViaMiscellaneousPayment
 		End If
	info.AddValue("_accountChequeCollectionViaMiscellaneousPayment", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchAccountChequeCollectionViaMiscellaneousPayment", Me._alwaysFetchAccountChequeCollectionViaMiscellaneousPayment)
	info.AddValue("_alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment", Me._alreadyFetchedAccountChequeCollectionViaMiscellaneousPayment)
     #End Region

  
	
		#Region "_accountChequeCollectionViaEmployeePaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._accountChequeCollectionViaEmployeePaymentVoucher
 		End If
	info.AddValue("_accountChequeCollectionViaEmployeePaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaEmployeePaymentVoucher)
	info.AddValue("_alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaEmployeePaymentVoucher)
     #End Region

  
	
		#Region "_accountChequeCollectionViaVendorPaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._accountChequeCollectionViaVendorPaymentVoucher
 		End If
	info.AddValue("_accountChequeCollectionViaVendorPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaVendorPaymentVoucher)
	info.AddValue("_alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaVendorPaymentVoucher)
     #End Region

  
	
		#Region "_accountChequeCollectionViaCustomerPaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._accountChequeCollectionViaCustomerPaymentVoucher
 		End If
	info.AddValue("_accountChequeCollectionViaCustomerPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher", Me._alwaysFetchAccountChequeCollectionViaCustomerPaymentVoucher)
	info.AddValue("_alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedAccountChequeCollectionViaCustomerPaymentVoucher)
     #End Region

  
	
		#Region "_bankCollectionViaMiscellaneousRevenue"
	' The record also writes a single related bank under "_bank" near the end. That entity and
	' this collection of banks are separate values under separate keys, so info can hold both. The
	' deletion rule replaces both with Nothing for a marked record.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._bankCollectionViaMiscellaneousRevenue
 		End If
	info.AddValue("_bankCollectionViaMiscellaneousRevenue", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchBankCollectionViaMiscellaneousRevenue", Me._alwaysFetchBankCollectionViaMiscellaneousRevenue)
	info.AddValue("_alreadyFetchedBankCollectionViaMiscellaneousRevenue", Me._alreadyFetchedBankCollectionViaMiscellaneousRevenue)
     #End Region

  
	
		#Region "_bankCollectionViaEmployeeReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._bankCollectionViaEmployeeReceiptVoucher
 		End If
	info.AddValue("_bankCollectionViaEmployeeReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchBankCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchBankCollectionViaEmployeeReceiptVoucher)
	info.AddValue("_alreadyFetchedBankCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedBankCollectionViaEmployeeReceiptVoucher)
     #End Region

  
	
		#Region "_bankCollectionViaCustomerReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._bankCollectionViaCustomerReceiptVoucher
 		End If
	info.AddValue("_bankCollectionViaCustomerReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchBankCollectionViaCustomerReceiptVoucher", Me._alwaysFetchBankCollectionViaCustomerReceiptVoucher)
	info.AddValue("_alreadyFetchedBankCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedBankCollectionViaCustomerReceiptVoucher)
     #End Region

  
	
		#Region "_bankCollectionViaVendorReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._bankCollectionViaVendorReceiptVoucher
 		End If
	info.AddValue("_bankCollectionViaVendorReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchBankCollectionViaVendorReceiptVoucher", Me._alwaysFetchBankCollectionViaVendorReceiptVoucher)
	info.AddValue("_alreadyFetchedBankCollectionViaVendorReceiptVoucher", Me._alreadyFetchedBankCollectionViaVendorReceiptVoucher)
     #End Region

  
	
		#Region "_bankCollectionViaVendorPaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._bankCollectionViaVendorPaymentVoucher
 		End If
	info.AddValue("_bankCollectionViaVendorPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchBankCollectionViaVendorPaymentVoucher", Me._alwaysFetchBankCollectionViaVendorPaymentVoucher)
	info.AddValue("_alreadyFetchedBankCollectionViaVendorPaymentVoucher", Me._alreadyFetchedBankCollectionViaVendorPaymentVoucher)
     #End Region

  
	
		#Region "_cashAccountCollectionViaMiscellaneousRevenue"
	' The eleven _cashAccountCollectionVia regions that start here add 33 keys, three per region.
	' Their order among themselves only sets the order of the AddValue calls, which lookup by name
	' does not depend on.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaMiscellaneousRevenue
 		End If
	info.AddValue("_cashAccountCollectionViaMiscellaneousRevenue", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaMiscellaneousRevenue", Me._alwaysFetchCashAccountCollectionViaMiscellaneousRevenue)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue", Me._alreadyFetchedCashAccountCollectionViaMiscellaneousRevenue)
     #End Region

  
	
		#Region "_cashAccountCollectionViaEmployeeSalaryDetail"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaEmployeeSalaryDetail
 		End If
	info.AddValue("_cashAccountCollectionViaEmployeeSalaryDetail", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCashAccountCollectionViaEmployeeSalaryDetail)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCashAccountCollectionViaEmployeeSalaryDetail)
     #End Region

  
	
		#Region "_cashAccountCollectionViaMiscellaneousPayment"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaMiscellaneousPayment
 		End If
	info.AddValue("_cashAccountCollectionViaMiscellaneousPayment", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaMiscellaneousPayment", Me._alwaysFetchCashAccountCollectionViaMiscellaneousPayment)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaMiscellaneousPayment", Me._alreadyFetchedCashAccountCollectionViaMiscellaneousPayment)
     #End Region

  
	
		#Region "_cashAccountCollectionViaEmployeeReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaEmployeeReceiptVoucher
 		End If
	info.AddValue("_cashAccountCollectionViaEmployeeReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeeReceiptVoucher)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeeReceiptVoucher)
     #End Region

  
	
		#Region "_cashAccountCollectionViaCustomerPaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaCustomerPaymentVoucher
 		End If
	info.AddValue("_cashAccountCollectionViaCustomerPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCashAccountCollectionViaCustomerPaymentVoucher)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaCustomerPaymentVoucher)
     #End Region

  
	
		#Region "_cashAccountCollectionViaWithdrawal"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaWithdrawal
 		End If
	info.AddValue("_cashAccountCollectionViaWithdrawal", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaWithdrawal", Me._alwaysFetchCashAccountCollectionViaWithdrawal)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaWithdrawal", Me._alreadyFetchedCashAccountCollectionViaWithdrawal)
     #End Region

  
	
		#Region "_cashAccountCollectionViaVendorReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaVendorReceiptVoucher
 		End If
	info.AddValue("_cashAccountCollectionViaVendorReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaVendorReceiptVoucher", Me._alwaysFetchCashAccountCollectionViaVendorReceiptVoucher)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher", Me._alreadyFetchedCashAccountCollectionViaVendorReceiptVoucher)
     #End Region

  
	
		#Region "_cashAccountCollectionViaCustomerReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaCustomerReceiptVoucher
 		End If
	info.AddValue("_cashAccountCollectionViaCustomerReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher", Me._alwaysFetchCashAccountCollectionViaCustomerReceiptVoucher)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedCashAccountCollectionViaCustomerReceiptVoucher)
     #End Region

  
	
		#Region "_cashAccountCollectionViaEmployeePaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaEmployeePaymentVoucher
 		End If
	info.AddValue("_cashAccountCollectionViaEmployeePaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCashAccountCollectionViaEmployeePaymentVoucher)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaEmployeePaymentVoucher)
     #End Region

  
	
		#Region "_cashAccountCollectionViaBankDepositCash"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaBankDepositCash
 		End If
	info.AddValue("_cashAccountCollectionViaBankDepositCash", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaBankDepositCash", Me._alwaysFetchCashAccountCollectionViaBankDepositCash)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaBankDepositCash", Me._alreadyFetchedCashAccountCollectionViaBankDepositCash)
     #End Region

  
	
		#Region "_cashAccountCollectionViaVendorPaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._cashAccountCollectionViaVendorPaymentVoucher
 		End If
	info.AddValue("_cashAccountCollectionViaVendorPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCashAccountCollectionViaVendorPaymentVoucher", Me._alwaysFetchCashAccountCollectionViaVendorPaymentVoucher)
	info.AddValue("_alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher", Me._alreadyFetchedCashAccountCollectionViaVendorPaymentVoucher)
     #End Region

  
	
		#Region "_currencyCollectionViaBankDeposit"
	' The nine _currencyCollectionVia regions from here to
	' _currencyCollectionViaCustomerReceiptVoucher add 27 keys.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._currencyCollectionViaBankDeposit
 		End If
	info.AddValue("_currencyCollectionViaBankDeposit", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCurrencyCollectionViaBankDeposit", Me._alwaysFetchCurrencyCollectionViaBankDeposit)
	info.AddValue("_alreadyFetchedCurrencyCollectionViaBankDeposit", Me._alreadyFetchedCurrencyCollectionViaBankDeposit)
     #End Region

  
	
		#Region "_currencyCollectionViaMiscellaneousRevenue"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._currencyCollectionViaMiscellaneousRevenue
 		End If
	info.AddValue("_currencyCollectionViaMiscellaneousRevenue", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCurrencyCollectionViaMiscellaneousRevenue", Me._alwaysFetchCurrencyCollectionViaMiscellaneousRevenue)
	info.AddValue("_alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue", Me._alreadyFetchedCurrencyCollectionViaMiscellaneousRevenue)
     #End Region

  
	
		#Region "_currencyCollectionViaMiscellaneousPayment"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._currencyCollectionViaMiscellaneousPayment
 		End If
	info.AddValue("_currencyCollectionViaMiscellaneousPayment", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCurrencyCollectionViaMiscellaneousPayment", Me._alwaysFetchCurrencyCollectionViaMiscellaneousPayment)
	info.AddValue("_alreadyFetchedCurrencyCollectionViaMiscellaneousPayment", Me._alreadyFetchedCurrencyCollectionViaMiscellaneousPayment)
     #End Region

  
	
		#Region "_currencyCollectionViaEmployeeSalaryDetail"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._currencyCollectionViaEmployeeSalaryDetail
 		End If
	info.AddValue("_currencyCollectionViaEmployeeSalaryDetail", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail", Me._alwaysFetchCurrencyCollectionViaEmployeeSalaryDetail)
	info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedCurrencyCollectionViaEmployeeSalaryDetail)
     #End Region

  
	
		#Region "_currencyCollectionViaEmployeePaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._currencyCollectionViaEmployeePaymentVoucher
 		End If
	info.AddValue("_currencyCollectionViaEmployeePaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeePaymentVoucher)
	info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeePaymentVoucher)
     #End Region

  
	
		#Region "_currencyCollectionViaCustomerPaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._currencyCollectionViaCustomerPaymentVoucher
 		End If
	info.AddValue("_currencyCollectionViaCustomerPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCurrencyCollectionViaCustomerPaymentVoucher)
	info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCurrencyCollectionViaCustomerPaymentVoucher)
     #End Region

  
	
		#Region "_currencyCollectionViaEmployeeReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._currencyCollectionViaEmployeeReceiptVoucher
 		End If
	info.AddValue("_currencyCollectionViaEmployeeReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchCurrencyCollectionViaEmployeeReceiptVoucher)
	info.AddValue("_alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedCurrencyCollectionViaEmployeeReceiptVoucher)
     #End Region

  
	
		#Region "_currencyCollectionViaBankDepositCash"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._currencyCollectionViaBankDepositCash
 		End If
	info.AddValue("_currencyCollectionViaBankDepositCash", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCurrencyCollectionViaBankDepositCash", Me._alwaysFetchCurrencyCollectionViaBankDepositCash)
	info.AddValue("_alreadyFetchedCurrencyCollectionViaBankDepositCash", Me._alreadyFetchedCurrencyCollectionViaBankDepositCash)
     #End Region

  
	
		#Region "_currencyCollectionViaCustomerReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._currencyCollectionViaCustomerReceiptVoucher
 		End If
	info.AddValue("_currencyCollectionViaCustomerReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher", Me._alwaysFetchCurrencyCollectionViaCustomerReceiptVoucher)
	info.AddValue("_alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedCurrencyCollectionViaCustomerReceiptVoucher)
     #End Region

  
	
		#Region "_customerCollectionViaCustomerPaymentVoucher"
	' From here the groups are smaller: two customer regions, three employee, two employeePurpose,
	' one employeeSalary and two payee. Together that is 10 regions and 30 keys before the
	' paymentType group begins.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._customerCollectionViaCustomerPaymentVoucher
 		End If
	info.AddValue("_customerCollectionViaCustomerPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCustomerCollectionViaCustomerPaymentVoucher", Me._alwaysFetchCustomerCollectionViaCustomerPaymentVoucher)
	info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedCustomerCollectionViaCustomerPaymentVoucher)
     #End Region

  
	
		#Region "_customerCollectionViaCustomerReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._customerCollectionViaCustomerReceiptVoucher
 		End If
	info.AddValue("_customerCollectionViaCustomerReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchCustomerCollectionViaCustomerReceiptVoucher", Me._alwaysFetchCustomerCollectionViaCustomerReceiptVoucher)
	info.AddValue("_alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedCustomerCollectionViaCustomerReceiptVoucher)
     #End Region

  
	
		#Region "_employeeCollectionViaEmployeePaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._employeeCollectionViaEmployeePaymentVoucher
 		End If
	info.AddValue("_employeeCollectionViaEmployeePaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeePaymentVoucher)
	info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeePaymentVoucher)
     #End Region

  
	
		#Region "_employeeCollectionViaEmployeeSalaryDetail"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._employeeCollectionViaEmployeeSalaryDetail
 		End If
	info.AddValue("_employeeCollectionViaEmployeeSalaryDetail", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeCollectionViaEmployeeSalaryDetail)
	info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeCollectionViaEmployeeSalaryDetail)
     #End Region

  
	
		#Region "_employeeCollectionViaEmployeeReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._employeeCollectionViaEmployeeReceiptVoucher
 		End If
	info.AddValue("_employeeCollectionViaEmployeeReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchEmployeeCollectionViaEmployeeReceiptVoucher)
	info.AddValue("_alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedEmployeeCollectionViaEmployeeReceiptVoucher)
     #End Region

  
	
		#Region "_employeePurposeCollectionViaEmployeeReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._employeePurposeCollectionViaEmployeeReceiptVoucher
 		End If
	info.AddValue("_employeePurposeCollectionViaEmployeeReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeeReceiptVoucher)
	info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeeReceiptVoucher)
     #End Region

  
	
		#Region "_employeePurposeCollectionViaEmployeePaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._employeePurposeCollectionViaEmployeePaymentVoucher
 		End If
	info.AddValue("_employeePurposeCollectionViaEmployeePaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchEmployeePurposeCollectionViaEmployeePaymentVoucher)
	info.AddValue("_alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedEmployeePurposeCollectionViaEmployeePaymentVoucher)
     #End Region

  
	
		#Region "_employeeSalaryCollectionViaEmployeeSalaryDetail"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._employeeSalaryCollectionViaEmployeeSalaryDetail
 		End If
	info.AddValue("_employeeSalaryCollectionViaEmployeeSalaryDetail", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alwaysFetchEmployeeSalaryCollectionViaEmployeeSalaryDetail)
	info.AddValue("_alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedEmployeeSalaryCollectionViaEmployeeSalaryDetail)
     #End Region

  
	
		#Region "_payeeCollectionViaMiscellaneousPayment"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._payeeCollectionViaMiscellaneousPayment
 		End If
	info.AddValue("_payeeCollectionViaMiscellaneousPayment", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPayeeCollectionViaMiscellaneousPayment", Me._alwaysFetchPayeeCollectionViaMiscellaneousPayment)
	info.AddValue("_alreadyFetchedPayeeCollectionViaMiscellaneousPayment", Me._alreadyFetchedPayeeCollectionViaMiscellaneousPayment)
     #End Region

  
	
		#Region "_payeeCollectionViaWithdrawal"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._payeeCollectionViaWithdrawal
 		End If
	info.AddValue("_payeeCollectionViaWithdrawal", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPayeeCollectionViaWithdrawal", Me._alwaysFetchPayeeCollectionViaWithdrawal)
	info.AddValue("_alreadyFetchedPayeeCollectionViaWithdrawal", Me._alreadyFetchedPayeeCollectionViaWithdrawal)
     #End Region

  
	
		#Region "_paymentTypeCollectionViaCustomerPaymentVoucher"
	' The ten regions from here to _paymentTypeCollectionViaCustomerReceiptVoucher each store
	' a separate field under separate keys. No region reads or reuses the value written by
	' another.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._paymentTypeCollectionViaCustomerPaymentVoucher
 		End If
	info.AddValue("_paymentTypeCollectionViaCustomerPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaCustomerPaymentVoucher)
	info.AddValue("_alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaCustomerPaymentVoucher)
     #End Region

  
	
		#Region "_paymentTypeCollectionViaWithdrawal"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._paymentTypeCollectionViaWithdrawal
 		End If
	info.AddValue("_paymentTypeCollectionViaWithdrawal", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPaymentTypeCollectionViaWithdrawal", Me._alwaysFetchPaymentTypeCollectionViaWithdrawal)
	info.AddValue("_alreadyFetchedPaymentTypeCollectionViaWithdrawal", Me._alreadyFetchedPaymentTypeCollectionViaWithdrawal)
     #End Region

  
	
		#Region "_paymentTypeCollectionViaVendorReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._paymentTypeCollectionViaVendorReceiptVoucher
 		End If
	info.AddValue("_paymentTypeCollectionViaVendorReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher", Me._alwaysFetchPaymentTypeCollectionViaVendorReceiptVoucher)
	info.AddValue("_alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher", Me._alreadyFetchedPaymentTypeCollectionViaVendorReceiptVoucher)
     #End Region

  
	
		#Region "_paymentTypeCollectionViaMiscellaneousPayment"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._paymentTypeCollectionViaMiscellaneousPayment
 		End If
	info.AddValue("_paymentTypeCollectionViaMiscellaneousPayment", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment", Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousPayment)
	info.AddValue("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment", Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousPayment)
     #End Region

  
	
		#Region "_paymentTypeCollectionViaEmployeePaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._paymentTypeCollectionViaEmployeePaymentVoucher
 		End If
	info.AddValue("_paymentTypeCollectionViaEmployeePaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeePaymentVoucher)
	info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeePaymentVoucher)
     #End Region

  
	
		#Region "_paymentTypeCollectionViaEmployeeSalaryDetail"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._paymentTypeCollectionViaEmployeeSalaryDetail
 		End If
	info.AddValue("_paymentTypeCollectionViaEmployeeSalaryDetail", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alwaysFetchPaymentTypeCollectionViaEmployeeSalaryDetail)
	info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeSalaryDetail)
     #End Region

  
	
		#Region "_paymentTypeCollectionViaMiscellaneousRevenue"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._paymentTypeCollectionViaMiscellaneousRevenue
 		End If
	info.AddValue("_paymentTypeCollectionViaMiscellaneousRevenue", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue", Me._alwaysFetchPaymentTypeCollectionViaMiscellaneousRevenue)
	info.AddValue("_alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue", Me._alreadyFetchedPaymentTypeCollectionViaMiscellaneousRevenue)
     #End Region

  
	
		#Region "_paymentTypeCollectionViaVendorPaymentVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._paymentTypeCollectionViaVendorPaymentVoucher
 		End If
	info.AddValue("_paymentTypeCollectionViaVendorPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher", Me._alwaysFetchPaymentTypeCollectionViaVendorPaymentVoucher)
	info.AddValue("_alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher", Me._alreadyFetchedPaymentTypeCollectionViaVendorPaymentVoucher)
     #End Region

  
	
		#Region "_paymentTypeCollectionViaEmployeeReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._paymentTypeCollectionViaEmployeeReceiptVoucher
 		End If
	info.AddValue("_paymentTypeCollectionViaEmployeeReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher", Me._alwaysFetchPaymentTypeCollectionViaEmployeeReceiptVoucher)
	info.AddValue("_alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher", Me._alreadyFetchedPaymentTypeCollectionViaEmployeeReceiptVoucher)
     #End Region

  
	
		#Region "_paymentTypeCollectionViaCustomerReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._paymentTypeCollectionViaCustomerReceiptVoucher
 		End If
	info.AddValue("_paymentTypeCollectionViaCustomerReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher", Me._alwaysFetchPaymentTypeCollectionViaCustomerReceiptVoucher)
	info.AddValue("_alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher", Me._alreadyFetchedPaymentTypeCollectionViaCustomerReceiptVoucher)
     #End Region

  
	
		#Region "_vendorCollectionViaVendorPaymentVoucher"
	' The two _vendorCollectionVia regions close the collection part. After the second one, the
	' method has written 198 keys.
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._vendorCollectionViaVendorPaymentVoucher
 		End If
	info.AddValue("_vendorCollectionViaVendorPaymentVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchVendorCollectionViaVendorPaymentVoucher", Me._alwaysFetchVendorCollectionViaVendorPaymentVoucher)
	info.AddValue("_alreadyFetchedVendorCollectionViaVendorPaymentVoucher", Me._alreadyFetchedVendorCollectionViaVendorPaymentVoucher)
     #End Region

  
	
		#Region "_vendorCollectionViaVendorReceiptVoucher"
	multiLevelFetchEntityCollection = Nothing
	If Not Me.MarkedForDeletion Then
		multiLevelFetchEntityCollection = Me._vendorCollectionViaVendorReceiptVoucher
 		End If
	info.AddValue("_vendorCollectionViaVendorReceiptVoucher", multiLevelFetchEntityCollection)
	info.AddValue("_alwaysFetchVendorCollectionViaVendorReceiptVoucher", Me._alwaysFetchVendorCollectionViaVendorReceiptVoucher)
	info.AddValue("_alreadyFetchedVendorCollectionViaVendorReceiptVoucher", Me._alreadyFetchedVendorCollectionViaVendorReceiptVoucher)
     #End Region

	
		#Region "_account"
	' Single related entities go through the IEntity variable instead of the collection
	' variable. It is cleared the same way, so a record marked for deletion writes Nothing for
	' _account.
	toSerialize = Nothing
	' This check reads the same MarkedForDeletion as the collection regions. As long as the flag
	' does not change during the call, a record's two related entities and its 66 collections are
	' either all written or all replaced by Nothing together.
	If Not Me.MarkedForDeletion Then
		toSerialize = Me._account
 		End If
	' For a value that is not Nothing, AddValue with an object records the value's runtime type.
	' The entity's own class is what gets stored, not the IEntity type the variable is declared
	' with.
	info.AddValue("_account", toSerialize)
	' An entity reference carries a fourth key, the ReturnsNewIfNotFound flag, so these
	' regions write four values instead of three. Like the fetch flags, it is written even
	' when the reference itself is replaced by Nothing. _account and _bank add 8 keys, which
	' brings this method to 206 keys before the base call.
	info.AddValue("_accountReturnsNewIfNotFound", Me._accountReturnsNewIfNotFound)
	' Worked case for a marked record whose _account field holds an entity and whose three flags
	' are True, False and True. The four keys of this region receive Nothing, True, False and
	' True, in that order.
	info.AddValue("_alwaysFetchAccount", Me._alwaysFetchAccount)
	info.AddValue("_alreadyFetchedAccount", Me._alreadyFetchedAccount)
	#End Region
	
		#Region "_bank"
	' Without this reset, a record marked for deletion would store the _account entity left
	' over from the region above under the "_bank" key.
	toSerialize = Nothing
	' The _bank region repeats the _account steps and writes its four keys with the same rules.
	If Not Me.MarkedForDeletion Then
		toSerialize = Me._bank
 		End If
	' Nothing here is the only value written for _bank when the record is marked for deletion.
	' Whatever entity the field holds stays in memory but is not written.
	info.AddValue("_bank", toSerialize)
	info.AddValue("_bankReturnsNewIfNotFound", Me._bankReturnsNewIfNotFound)
	info.AddValue("_alwaysFetchBank", Me._alwaysFetchBank)
	' Count for the whole method on a marked record: 68 keys hold Nothing (66 collections plus 2
	' entities) and 138 keys hold flag values (2 for each of the 66 collections, 3 for each of the
	' 2 entities). That makes 206 keys in all.
	info.AddValue("_alreadyFetchedBank", Me._alreadyFetchedBank)
	#End Region
	
	
	' The base class adds its own values to the same info. Values in SerializationInfo are
	' read back by name, so placing this call after the 206 keys above does not change what is
	' read. A key name also used by the base class would still make whichever AddValue comes
	' second throw.
	MyBase.GetObjectData(info, context)

#End If

       
 		End Sub
		
	End Class
End Namespace
