' Provides one DAO database engine instance shared by code in this assembly.
Option Strict Off
Option Explicit On


Module UpgradeSupport
	
	Friend DAODBEngine_definst As DAO.DBEngine = New DAO.DBEngine
End Module
