/*
 * Carries a course name together with a list of Course entities.
 */
using System.Collections.Generic;
using System.Web;

namespace Registration_Form.Models
{
    public class CourseModel
    {
        public string CourseName { get; set; }

        public List<Course>Courses { get; set; }
    }
}
