namespace Vallevan
{
	/// <summary>
	/// What a form does with its row: add a new one, change it or delete it. Zero is no mode yet.
	/// </summary>
	public enum VallevanMode
	{
		Insert = 1,
		Update = 2,
		Delete = 3
	}
}
