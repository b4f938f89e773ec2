/*
 * Builds the reservation form and maps a one-based table number to its display name, falling back
 * to the number itself as text.
 */
using System;
using System.Windows.Forms;

namespace Sass
{
    public partial class frmReservation : System.Windows.Forms.Form
    {
        public frmReservation()
        {
            InitializeComponent();
            clearAllButtons();
        }

        public static string getTableName(int tableID)
        {
            string Result;

            try
            {
                Sass.DTO.ElroDex.tableNamesDTO tableNameObject;
                // Table numbers are one-based, so 3 reads entry 2, while 0 asks for entry -1,
                // which throws and yields "0".
                tableNameObject = Sass.Common.Constants.tableNames[tableID - 1];

                Result = tableNameObject.tableNameProperty;
            }
            catch (Exception)
            {
                Result = Convert.ToString(tableID);
            }
            return Result;
        }
    }

}
