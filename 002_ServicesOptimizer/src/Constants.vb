Namespace ServicesOptimizer

''' <summary>
''' Message texts of the services dialogs.
''' </summary>
Friend NotInheritable Class Messages

    Friend Const Help_Not_Found As String = "The help file is missing. Reinstall the program to restore it."
    Friend Const Srvc_Name_Is_Empty As String = "Please enter a service name."
    Friend Const Srvc_Name_Is_Invalid As String = "A service with this name already exists."
    Friend Const Srvc_Display_Name_Is_Empty As String = "Please enter a display name."
    Friend Const Srvc_File_Is_Empty As String = "Please choose the service's program file."
    Friend Const Srvc_File_Not_Exists As String = "The service's program file does not exist."
    Friend Const Srvc_Add_Error As String = "The service could not be created."

End Class

''' <summary>
''' Pieces of the sc command line that creates a service: sc create NAME binpath= FILE
''' displayname= TEXT start= auto|demand|disabled. Error is what sc's answer holds on failure.
''' </summary>
Friend NotInheritable Class Services_Keys

    Friend Const Create As String = "create "
    Friend Const Binpath As String = " binpath= "
    Friend Const DisplayName As String = " displayname= "
    Friend Const Start_Property As String = " start= "
    Friend Const Start_Auto As String = "auto"
    Friend Const Start_Manual As String = "demand"
    Friend Const Start_Disabled As String = "disabled"
    Friend Const [Error] As String = "failed"

End Class

''' <summary>
''' Help topics of the dialogs.
''' </summary>
Friend NotInheritable Class Help_Keys

    Friend Const Add_Service As String = "AddService.htm"

End Class

Friend NotInheritable Class HelpTopics

    Friend Const ProfilesHelp As String = "Profiles.htm"

End Class

''' <summary>
''' Files the program uses: the help file (after the program folder) and the service tool.
''' </summary>
Friend NotInheritable Class FileIO

    Friend Const Help As String = "\ServicesOptimizer.chm"
    Friend Const Services_Createw As String = "sc.exe"

End Class

Module Links

    Friend Const ManualFileName As String = "ServicesOptimizer.chm"
    Friend Const GuidePath As String = "\ServicesOptimizer.chm"
    Friend Const FacebookPage As String = "https://www.facebook.com/"
    Friend Const TwitterPage As String = "https://twitter.com/"
    Friend Const BlogPage As String = "https://www.example.com/blog"
    Friend Const NewsletterPage As String = "https://www.example.com/newsletter"

End Module

End Namespace
