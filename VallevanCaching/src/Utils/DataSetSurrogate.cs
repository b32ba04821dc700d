using System.Data;
using System.IO;

namespace Vallevan.Utils
{
	/// <summary>
	/// Holds a copy of a DataSet (schema and rows with their state) apart from the original, so that
	/// the cache never hands out the instance a caller keeps changing.
	/// </summary>
	public class DataSetSurrogate
	{
		private readonly string m_Xml;

		public DataSetSurrogate(DataSet ds)
		{
			StringWriter writer = new StringWriter();
			ds.WriteXml(writer, XmlWriteMode.DiffGram);
			StringWriter schema = new StringWriter();
			ds.WriteXmlSchema(schema);
			m_Xml = schema.ToString() + "\0" + writer.ToString();
		}

		public DataSet ConvertToDataSet()
		{
			string[] parts = m_Xml.Split('\0');
			DataSet ds = new DataSet();
			ds.ReadXmlSchema(new StringReader(parts[0]));
			ds.ReadXml(new StringReader(parts[1]), XmlReadMode.DiffGram);
			return ds;
		}
	}
}
