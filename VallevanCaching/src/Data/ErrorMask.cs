using System;

namespace Vallevan.Data
{
	/// <summary>
	/// Which database errors a command reports through its flags instead of throwing. The files
	/// name the same few values in many spellings; every spelling is kept here.
	/// A duplicate key and a lock are always reported through DupKey and Locked.
	/// </summary>
	[Flags]
	public enum ErrorMask
	{
		// Nothing masked: errors other than duplicate key and lock are thrown.
		UseDefault = 0,
		UseException = 0,
		Disabled = 0,
		Command = 0,

		// A read that finds no row or a statement that touches no row is not an error; the
		// caller looks at HasMoreRows.
		NotFound = 1,
		MASK_NOTFOUND = NotFound,
		RowNotFound = NotFound,
		RecordNotFound = NotFound,
		IgnoreNotFound = NotFound,
		NotExists = NotFound,
		NoRecordDeleted = NotFound,
		NoRecordMask = NotFound,
		IgnoreNoRecordAffected = NotFound,
		ErrMaskNoRecord = NotFound,
		SUPPRESSMISSING = NotFound,
		SKIP_ERR_EOF = NotFound,
		Ignore_Fetch_No_Data = NotFound,
		WARNING_ON_NO_DATA = NotFound,
		ReturnNull = NotFound,
		NoDeleteError = NotFound,

		DupKey = 2,

		// A foreign key violation sets ForeignKeyError instead of throwing.
		ForeignKey = 4,
		ForeignKeyError = ForeignKey,
		FKError = ForeignKey,
		DoNotTriggerForeignKeyError = ForeignKey,

		Lock = 8,

		// Any database error is passed over; a read then yields no rows.
		Ignore = 16,
		CONTINUE_ON_ERROR = Ignore,
		ON_GXDBERR_CONTINUE = Ignore
	}
}
