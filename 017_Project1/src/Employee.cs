/*
 * Keeps one name behind a two-string indexer that ignores both keys, so every key pair shares it.
 */
namespace Project1
{

	// 【1】 声明类

	public class Employee
	{

		// 【2】支持属性的字段
		private string p_name;

		// 【3】创建可索引属性的一般格式
		[System.Runtime.CompilerServices.IndexerName("name")]
		public string this[string xing, string ming]
		{
			get
			{
				return p_name;
			}
			set
			{
				p_name = value;
			}
		}
	}

}
