/*
 * Adds validation and display rules to the Student entity through a MetadataType class. MVC model
 * binding and client-side validation read the attributes on StudentMetaData and apply them to
 * Student properties with the same names. The file also gives the partial Student class an extra
 * CourseName property.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using System.Web;
using System.Web.Mvc;

namespace Registration_Form.Models
{
    [MetadataType(typeof(StudentValidation.StudentMetaData))]
    public partial class Student
    {
        /// <summary>
        /// Extends the partial Student entity; StudentMetaData puts no rules on this property.
        /// </summary>
        public string CourseName { get; set; }
    }

    public partial class StudentValidation
    {
        public class StudentMetaData
        {
            /// <summary>
            /// Edit forms render StudentId as a hidden input, so it is posted back on save without
            /// being shown.
            /// </summary>
            [Key]
            [ScaffoldColumn(true)]
            [HiddenInput(DisplayValue = false)]
            public int StudentId { get; set; }
         
            /// <summary>
            /// Names must be one or more ASCII letters only, so "abc" passes while "a b", "a-b" and
            /// accented letters fail.
            /// </summary>
            [Display(Name = "FirstName")]
            [Required]
            [RegularExpression("^[a-zA-Z]+$", ErrorMessage = "Use letters only please")]
            public string First_Name { get; set; }

            [Display(Name = "Last Name")]
            [Required]
            [RegularExpression("^[a-zA-Z]+$", ErrorMessage = "Use letters only please")]
            public string Last_Name { get; set; }

            [Required(ErrorMessage = "Please Enter A Email Id")]
            [RegularExpression(@"^[\w-\._\+%]+@(?:[\w-]+\.)+[\w]{2,6}$", ErrorMessage = "Please enter a valid email address")]
            [Remote("IsUserNameAvailable", "Home", ErrorMessage = "Student Already In Available")]
            public string Email { get; set; }

            /// <summary>
            /// The {0:d} short-date format also applies in edit mode, so the edit box shows only
            /// the date, without a time.
            /// </summary>
            [Required]
            [DisplayFormat(DataFormatString = "{0:d}", ApplyFormatInEditMode = true)]
            public System.DateTime DateOfBirth { get; set; }
            [Required(ErrorMessage = "Please Select a Gender")]
            public string Gender { get; set; }
            [Required]
            public string Address { get; set; }
            /// <summary>
            /// UIHint selects the editor template named CountryId here, and StateId below, for
            /// rendering these integer ids.
            /// </summary>
            [UIHint("CountryId")]
            [Required]
            public int Country { get; set; }
            [UIHint("StateId")]
            [Required]

            public int State { get; set; }
            /// <summary>
            /// CreatedDate is nullable and hidden, so a form that leaves it out binds it as null.
            /// </summary>
            [UIHint("CreatedDate")]
            [HiddenInput(DisplayValue =false)]

            public DateTime? CreatedDate { get; set; }


        }
    }
}
