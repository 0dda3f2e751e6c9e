Namespace HelperClasses

	''' <summary>A user that acts as the 'owner' of a save action (see UserOfCollection / UserOfEntity of VendorCollection and VendorReceiptVoucherCollection).</summary>
	Public Interface IUser
	End Interface

End Namespace
