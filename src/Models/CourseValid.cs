/*
 * Nested Course and CourseModel types have the same shape as the top-level ones, but this Course
 * carries only IsCheck, and this CourseModel holds a list of these nested Course objects.
 */
namespace Registration_Form.Models
{
    using System.Collections.Generic;
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using System.Web;
    
    public partial class CourseValid
    {
        public class Course
        {
            public bool IsCheck { get; set; }
        }
        public class CourseModel
        {
            public string CourseName { get; set; }
            public List<Course> Courses { get; set; }
        }
    }
}
