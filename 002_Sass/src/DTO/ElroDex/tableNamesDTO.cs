namespace Sass.DTO.ElroDex
{
    /// <summary>
    /// The name of one table, as shown on the reservation screen.
    /// </summary>
    public class tableNamesDTO
    {
        private string tableName;

        public string tableNameProperty
        {
            get { return tableName; }
            set { tableName = value; }
        }
    }
}
