using System.Collections.Generic;

namespace Sass.Common
{
    public class Constants
    {
        // The configured table names: element 0 names table 1 (see frmReservation.getTableName).
        public static List<Sass.DTO.ElroDex.tableNamesDTO> tableNames = new List<Sass.DTO.ElroDex.tableNamesDTO>();
    }
}
