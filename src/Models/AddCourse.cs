/*
 * Writes course registrations to SQL Server through stored procedures rather than through the
 * Entity Framework context: one method inserts a student–course pair and the other deletes one.
 * Each call reads the SampleConnection connection string, opens its own connection, passes
 * parameters by name and closes the connection when the using block ends.
 */
using System;
using System.Data.SqlClient;
using System.Web;

namespace Registration_Form.Models
{
    public class AddCourse
    {
        public void AddSelectedCourse(RegistredCourse registredCourse)
        {
            // Looking up a connection string name that is not in config returns null, so this line
            // throws NullReferenceException if SampleConnection is missing.
            string connectionstring = System.Configuration.ConfigurationManager.ConnectionStrings["SampleConnection"].ConnectionString;
            using (SqlConnection conn = new SqlConnection(connectionstring))
            {
                // Parameter names must match the procedure's declared parameters, and SqlParameter
                // infers each SQL type from the value it is given.
                SqlCommand cmd = new SqlCommand("spAddcourse", conn);
                cmd.CommandType = System.Data.CommandType.StoredProcedure;

                SqlParameter p2 = new SqlParameter();
                p2.ParameterName = "@StudentId";
                p2.Value = registredCourse.StudentId;
                cmd.Parameters.Add(p2);

                SqlParameter p3 = new SqlParameter();
                p3.ParameterName = "@CourseId";
                p3.Value = registredCourse.CourseId;
                cmd.Parameters.Add(p3);

                SqlParameter p4 = new SqlParameter();
                p4.ParameterName = "@CreatedDate";
                // Records the server's local time at the moment of the call and ignores any
                // CreatedDate already set on registredCourse.
                p4.Value = DateTime.Now;
                cmd.Parameters.Add(p4);

                conn.Open();
                cmd.ExecuteNonQuery();
            }
        }
        /// <summary>
        /// Sends SrNo together with the student id, course id and current time; spDeleteCourse
        /// decides which of these it uses to pick the row.
        /// </summary>
        public void DeleteSelectedCourse(RegistredCourse registredCourse)
        {
            string connectionstring = System.Configuration.ConfigurationManager.ConnectionStrings["SampleConnection"].ConnectionString;
            using (SqlConnection conn = new SqlConnection(connectionstring))
            {
                SqlCommand cmd = new SqlCommand("spDeleteCourse", conn);
                cmd.CommandType = System.Data.CommandType.StoredProcedure;

                SqlParameter p2 = new SqlParameter();
                p2.ParameterName = "@SrNo";
                p2.Value = registredCourse.SrNo;
                cmd.Parameters.Add(p2);

                SqlParameter p3 = new SqlParameter();
                p3.ParameterName = "@StudentId";
                p3.Value = registredCourse.StudentId;
                cmd.Parameters.Add(p3);

                SqlParameter p4 = new SqlParameter();
                p4.ParameterName = "@CourseId";
                p4.Value = registredCourse.CourseId;
                cmd.Parameters.Add(p4);

                SqlParameter p5 = new SqlParameter();
                p5.ParameterName = "@CreatedDate";
                p5.Value = DateTime.Now;
                cmd.Parameters.Add(p5);

                conn.Open();
                cmd.ExecuteNonQuery();
            }
        }
    }
}
