using System;
using System.Runtime.Serialization;

namespace Vallevan
{
	/// <summary>
	/// Base of every error the data layer raises on purpose, so that callers can catch the
	/// expected data errors apart from any other failure.
	/// </summary>
	[Serializable]
	public class Exception : System.Exception
	{
		public Exception() { }
		public Exception(string message) : base(message) { }
		public Exception(string message, System.Exception inner) : base(message, inner) { }
		protected Exception(SerializationInfo info, StreamingContext context) : base(info, context) { }
	}

	/// <summary>A value the user entered breaks a rule of the data.</summary>
	[Serializable]
	public class UserException : Exception
	{
		public UserException() { }
		public UserException(string message) : base(message) { }
		public UserException(string message, System.Exception inner) : base(message, inner) { }
		protected UserException(SerializationInfo info, StreamingContext context) : base(info, context) { }
	}

	/// <summary>The row asked for by its key is not in the table.</summary>
	[Serializable]
	public class DataNotFoundException : Exception
	{
		public DataNotFoundException() { }
		public DataNotFoundException(string message) : base(message) { }
		public DataNotFoundException(string message, System.Exception inner) : base(message, inner) { }
		protected DataNotFoundException(SerializationInfo info, StreamingContext context) : base(info, context) { }
	}

	/// <summary>A row refers to a row of another table that does not exist.</summary>
	[Serializable]
	public class ForeignKeyNotFoundException : Exception
	{
		public ForeignKeyNotFoundException() { }
		public ForeignKeyNotFoundException(string message) : base(message) { }
		public ForeignKeyNotFoundException(string message, System.Exception inner) : base(message, inner) { }
		protected ForeignKeyNotFoundException(SerializationInfo info, StreamingContext context) : base(info, context) { }
	}

	/// <summary>Another transaction holds the row, so it could not be read for writing.</summary>
	[Serializable]
	public class DataLockedException : Exception
	{
		public DataLockedException() { }
		public DataLockedException(string message) : base(message) { }
		public DataLockedException(string message, System.Exception inner) : base(message, inner) { }
		protected DataLockedException(SerializationInfo info, StreamingContext context) : base(info, context) { }
	}

	/// <summary>The stored row no longer holds the values it had when it was read.</summary>
	[Serializable]
	public class DataChangedException : Exception
	{
		public DataChangedException() { }
		public DataChangedException(string message) : base(message) { }
		public DataChangedException(string message, System.Exception inner) : base(message, inner) { }
		protected DataChangedException(SerializationInfo info, StreamingContext context) : base(info, context) { }
	}

	/// <summary>A row with the same key is already stored.</summary>
	[Serializable]
	public class DuplicateKeyException : Exception
	{
		public DuplicateKeyException() { }
		public DuplicateKeyException(string message) : base(message) { }
		public DuplicateKeyException(string message, System.Exception inner) : base(message, inner) { }
		protected DuplicateKeyException(SerializationInfo info, StreamingContext context) : base(info, context) { }
	}

	/// <summary>The row cannot be deleted while rows of another table refer to it.</summary>
	[Serializable]
	public class InvalidDeleteException : Exception
	{
		public InvalidDeleteException() { }
		public InvalidDeleteException(string message) : base(message) { }
		public InvalidDeleteException(string message, System.Exception inner) : base(message, inner) { }
		protected InvalidDeleteException(SerializationInfo info, StreamingContext context) : base(info, context) { }
	}
}
