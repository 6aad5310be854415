/*
 * Holds one user type, an id and a name, set through properties or read from a DataRow's
 * UserTypeId and UserTypeName columns.
 */
using System;
using System.Data;

namespace Clinic.BLL
{
    public class UserType
    {
        private int m_nUserTypeId;
        private string m_sUserTypeName;

        public int UserTypeId 
        {
            get { return m_nUserTypeId; }
            set { m_nUserTypeId = value; }
        }
        public string UserTypeName 
        {
            get { return m_sUserTypeName; }
            set { m_sUserTypeName = value; }
        }

        public UserType()
        {
        }

        /// <summary>
        /// DBNull in UserTypeId makes Convert.ToInt32 throw; DBNull in UserTypeName yields an empty
        /// string.
        /// </summary>
        public UserType(DataRow dr)
        {
            m_nUserTypeId = Convert.ToInt32(dr["UserTypeId"]);
            m_sUserTypeName = Convert.ToString(dr["UserTypeName"]);
        }

    }
}
