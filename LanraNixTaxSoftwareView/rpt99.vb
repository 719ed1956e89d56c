' Report wrappers without their own members: each names its layout through GeneratedReport.

Public Class rpt99a_a_pre
    Inherits GeneratedReport
End Class

''' <summary>
''' Most groups in this file follow one five-class pattern: a_pre, b_pre and c_pre, then b_laser and
''' c_laser. No group has an a_laser, and the groups that depart from the pattern are marked where
''' they start.
''' </summary>
Public Class rpt99a_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99a_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt99a_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt99a_c_laser
    Inherits GeneratedReport
End Class

''' <summary>
''' From here through the 99s group, each group repeats the same five classes in the same order.
''' </summary>
Public Class rpt99b_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99b_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99b_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt99b_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt99b_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt99cap_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99cap_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99cap_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt99cap_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt99cap_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt99g_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99g_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99g_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt99g_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt99g_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt99int_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99int_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99int_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt99int_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt99int_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt99oid_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99oid_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99oid_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt99oid_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt99oid_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt99patr_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99patr_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99patr_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt99patr_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt99patr_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt99q_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99q_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99q_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt99q_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt99q_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt99s_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99s_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99s_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt99s_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt99s_c_laser
    Inherits GeneratedReport
End Class

''' <summary>
''' The 3922, 5498, 5498esa and 5498sa groups keep the five-class pattern. Each class is empty, so
''' everything it does at run time comes from GeneratedReport.
''' </summary>
Public Class rpt3922_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt3922_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt3922_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt3922_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt3922_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt5498_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt5498_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt5498_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt5498_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt5498_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt5498esa_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt5498esa_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt5498esa_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt5498esa_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt5498esa_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt5498sa_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt5498sa_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt5498sa_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt5498sa_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt5498sa_c_laser
    Inherits GeneratedReport
End Class

''' <summary>
''' The 99c group has only the three pre classes and no laser classes.
''' </summary>
Public Class rpt99c_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99c_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99c_c_pre
    Inherits GeneratedReport
End Class

''' <summary>
''' The 99ltc group's pre classes are a, b and d, while its laser classes are b, c and d.
''' </summary>
Public Class rpt99ltc_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99ltc_b_pre
    Inherits GeneratedReport
End Class

''' <summary>
''' There is no rpt99ltc_c_pre; in this group the c variant exists only as c_laser.
''' </summary>
Public Class rpt99ltc_d_pre
    Inherits GeneratedReport
End Class

Public Class rpt99ltc_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt99ltc_c_laser
    Inherits GeneratedReport
End Class

''' <summary>
''' This class completes the d pair that the pre side starts with d_pre.
''' </summary>
Public Class rpt99ltc_d_laser
    Inherits GeneratedReport
End Class

''' <summary>
''' The 99misc group has the three pre classes, b and c classes spelled lazer, and three more lazer
''' classes named 1, 2 and b2; these names must be used as spelled.
''' </summary>
Public Class rpt99misc_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99misc_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99misc_c_pre
    Inherits GeneratedReport
End Class

Public Class rpt99misc_b_lazer
    Inherits GeneratedReport
End Class

Public Class rpt99misc_c_lazer
    Inherits GeneratedReport
End Class

Public Class rpt99misc_1_lazer
    Inherits GeneratedReport
End Class

Public Class rpt99misc_2_lazer
    Inherits GeneratedReport
End Class

''' <summary>
''' b2 exists only as a lazer class and has no pre counterpart.
''' </summary>
Public Class rpt99misc_b2_lazer
    Inherits GeneratedReport
End Class

''' <summary>
''' The 99r group has a single class, c_pre.
''' </summary>
Public Class rpt99r_c_pre
    Inherits GeneratedReport
End Class

''' <summary>
''' The 99sa group has only the three pre classes and no laser classes.
''' </summary>
Public Class rpt99sa_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt99sa_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt99sa_c_pre
    Inherits GeneratedReport
End Class

''' <summary>
''' The 99msa group has a single class, c_lazer, and no pre classes.
''' </summary>
Public Class rpt99msa_c_lazer
    Inherits GeneratedReport
End Class

''' <summary>
''' The 3921 group adds a d variant to both sets: pre a through d and laser b through d, seven
''' classes in all.
''' </summary>
Public Class rpt3921_a_pre
    Inherits GeneratedReport
End Class

Public Class rpt3921_b_pre
    Inherits GeneratedReport
End Class

Public Class rpt3921_c_pre
    Inherits GeneratedReport
End Class

''' <summary>
''' This d_pre pairs with d_laser below, as in the 99ltc group.
''' </summary>
Public Class rpt3921_d_pre
    Inherits GeneratedReport
End Class

Public Class rpt3921_b_laser
    Inherits GeneratedReport
End Class

Public Class rpt3921_c_laser
    Inherits GeneratedReport
End Class

Public Class rpt3921_d_laser
    Inherits GeneratedReport
End Class
